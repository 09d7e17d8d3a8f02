' Shows and edits one payment-method record in a modal dialog, then inserts or updates it through
' var_DatabaseObject. The caller sets Max_Sort_Index, calls DisplayData with an item or Nothing
' and a dialog mode, and then shows the form. Load reads that mode to choose the caption, so
' DisplayData must be called first. Five text boxes hold the fields, and KeyPress, TextChanged and
' Validating handlers keep them to fixed letter sets or the range 1 to 100. UltraButton_OK_Click
' copies the boxes back into var_CurrentNacinPlacanja, saves it, and returns DialogResult.OK with
' the saved object left in that field.
Imports System.ComponentModel
Imports Infragistics.Win.Misc
Public Class frm_Osnovno_NACINI_PLACANJA_Item

    ''' <summary>
    ''' This is the item that DisplayData shows and UltraButton_OK_Click fills and saves. After a
    ''' save it is replaced by the object the database call returns, so callers read the result from
    ''' here. For a new item it keeps whatever object it already holds, which at first is the
    ''' instance created here.
    ''' </summary>
    Public var_CurrentNacinPlacanja As New cls_osn_VRSTA_PLACANJA_Item() 'TEMP object
    ''' <summary>
    ''' Set only by DisplayData; it decides both the caption chosen in SetAllStaticStrings and
    ''' whether the OK button updates or inserts.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode
    Public CurPlacanjaCount As Integer = 100
    ''' <summary>
    ''' DisplayData proposes this sort position for a new item, and the sort-order validation uses
    ''' it when the entered text is not numeric. It stays 0 unless the caller sets it before
    ''' DisplayData.
    ''' </summary>
    Public Max_Sort_Index As Integer = 0 'Global MAX index for SORTIRANJE ID

    ''' <summary>
    ''' Styling runs here, right after InitializeComponent, because Display_GUI needs the designer
    ''' controls to exist. The texts wait for Load because they depend on the mode that DisplayData
    ''' sets later. Failures are only logged, so the form still opens.
    ''' </summary>
    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()
            Display_GUI()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323000" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the form is first shown, after the caller's DisplayData call, so the caption
    ''' reflects the current mode.
    ''' </summary>
    Private Sub frm_admin_paymentType_details_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the dialog without saving. F9 calls the OK handler with Nothing arguments,
    ''' which works because that handler never reads its arguments.
    ''' </summary>
    Private Sub frm_admin_paymentType_details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                ' The calculator and calendar are shared forms shown modally, and control returns
                ' here after they close.
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                UltraButton_OK_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads enum_FormMode, so it picks the right caption only after DisplayData has set the mode.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        'Set all static strings (in selected language)
        Try
            ' Any mode other than edit or new leaves the caption as the designer set it.
            Select Case Me.enum_FormMode
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frmPDVGroup_Caption_Edit
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frmPDVGroup_Caption_New
            End Select

            'Set static strings

            Me.lblStat1.Text = str_PT_NAZIV_PLACANJA
            Me.lblStat2.Text = str_PT_SISTEMSKA_KATEGORIJA_PLACANJA
            Me.lblStat3.Text = str_PT_REDOSLIJED
            Me.lblStat4.Text = str_PT_INDEKS
            Me.lblStat5.Text = str_PT_AKTIVNO

            ' There is one hint label per category letter, matching the five letters that
            ' txt_kategorija accepts.
            Me.lbl_payDesc_K.Text = str_frmPayType_InfoString_K
            Me.lbl_payDesc_G.Text = str_frmPayType_InfoString_G
            Me.lbl_payDesc_B.Text = str_frmPayType_InfoString_B
            Me.lbl_payDesc_P.Text = str_frmPayType_InfoString_P
            Me.lbl_payDesc_O.Text = str_frmPayType_InfoString_O

            'Static buttons
            Me.lbl_F_options.Text = str_frmPayType_Foptions

            Me.UltraButton_Kartice.Text = str_frmPayType_Btn_KARTICE
            Me.UltraButton_Gotovina.Text = str_frmPayType_Btn_GOTOVINA
            Me.UltraButton_Virman.Text = str_frmPayType_Btn_VIRMAN
            Me.UltraButton_Prezentacija.Text = str_frmPayType_Btn_PREZENTACIJA
            Me.UltraButton_Ostalo.Text = str_frmPayType_Btn_OSTALO

            'X Text in Ultra Button
            Me.UltraButton_aktivno_DA.Text = str_Btn_DA
            Me.UltraButton_aktivno_NE.Text = str_Btn_NE

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323004" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the defaults for a blank new item: category K, sort order and index 1, and active set
    ''' to str_D. DisplayData overwrites the sort order with Max_Sort_Index right after this call.
    ''' </summary>
    Public Sub ResetAllTextBoxesAndlabels()
        Try

            Me.txt_naziv.Text = ""
            Me.txt_kategorija.Text = "K"
            Me.txt_redoslijed.Text = "1"
            Me.txt_index.Text = "1"
            Me.txt_aktivno.Text = str_D

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a category letter, ignoring case, to its long localized text. Any other string, such as
    ''' "X" or an empty one, gives an empty string. A Nothing argument throws from ToUpper, since no
    ''' Try guards this function.
    ''' </summary>
    Function GetPaymentTypeLongInfo(ByVal InString As String) As String
        'Function returns the long information about Sys kategoria based on a character value received
        Dim VartempLong = InString.ToUpper
        Select Case VartempLong
            Case Is = "K"
                Return (str_frmPayType_KARTICE)
            Case Is = "G"
                Return (str_frmPayType_GOTOVINSKO)
            Case Is = "B"
                Return (str_frmPayType_BEZGOTOVINSKO)
            Case Is = "P"
                Return (str_frmPayType_PREZENTACIJA)
            Case Is = "O"
                Return (str_frmPayType_OSTALO)
        End Select
        Return ("")
    End Function
    ''' <summary>
    ''' Works as the inverse of PaymentType_Get_FKid_FromChar: IDs 1, 2, 3, 5 and 7 map to K, G, B,
    ''' P and O, so both tables must change together. Any other ID, for example 4, gives an empty
    ''' string, which the TextChanged handler on txt_kategorija then turns into G.
    ''' </summary>
    Function GetPayment_Char_FromID(ByVal InIndex As Integer) As String
        'Function returns the short character information about Sys kategoria based on a ID received
        Select Case InIndex

            Case Is = 1
                Return ("K")

            Case Is = 2
                Return ("G")

            Case Is = 3
                Return ("B")

            Case Is = 5
                Return ("P")

            Case Is = 7
                Return ("O")
        End Select
        Return ("")
    End Function

    ''' <summary>
    ''' Returns True for the same five letters the two mapping functions know, ignoring case; "k"
    ''' passes, while "KK" and "" do not.
    ''' </summary>
    Function PaymentTypeEntered_OK(ByVal inText As String) As Boolean
        'Function checks if the input text for payment type is OK
        Dim VartempLong = inText.ToUpper
        Select Case VartempLong
            Case Is = "K"
                Return (True)
            Case Is = "G"
                Return (True)
            Case Is = "B"
                Return (True)
            Case Is = "P"
                Return (True)
            Case Is = "O"
                Return (True)
        End Select
        Return (False)
    End Function

    ''' <summary>
    ''' Gives the category ID stored in Kategorija_ID; for example "p" is upper-cased to "P" and
    ''' returns 5. Unknown text returns -1, but the handlers on the kategorija box keep its text to
    ''' the five letters.
    ''' </summary>
    Function PaymentType_Get_FKid_FromChar(ByVal inText As String) As Integer
        'Function returns the FK_ID for SystemPayTypeID based on a character value received
        Dim VartempLong = inText.ToUpper
        Select Case VartempLong
            Case Is = "K"
                Return (1)
            Case Is = "G"
                Return (2)
            Case Is = "B"
                Return (3)
            Case Is = "P"
                Return (5)
            Case Is = "O"
                Return (7)
        End Select
        'Default
        Return (-1)

    End Function

    ''' <summary>
    ''' Loads the form before it is shown. For an existing item, each field is copied into its box,
    ''' and the category ID goes through GetPayment_Char_FromID. For Nothing, the boxes get defaults
    ''' and the sort order takes Max_Sort_Index, so a new item proposed at 7 shows 7 there.
    ''' </summary>
    Public Sub DisplayData(ByVal InObj As cls_osn_VRSTA_PLACANJA_Item, ByVal ViewInfo As mod_CONSTANTS.Enum_DialogMode)
        Try
            'Assign form mode to internal variable
            Me.enum_FormMode = ViewInfo

            If InObj Is Nothing Then
                ResetAllTextBoxesAndlabels()
                'Also assign SortID
                Me.txt_redoslijed.Text = Max_Sort_Index.ToString
                Return
            End If

            ' The form keeps the caller's own object, so the OK button writes into it before the
            ' database call replaces the reference.
            Me.var_CurrentNacinPlacanja = InObj


            Me.txt_naziv.Text = var_CurrentNacinPlacanja.Naziv
            Me.txt_kategorija.Text = GetPayment_Char_FromID(var_CurrentNacinPlacanja.Kategorija_ID)
            Me.txt_redoslijed.Text = var_CurrentNacinPlacanja.SortIndex.ToString
            Me.txt_index.Text = var_CurrentNacinPlacanja.Index.ToString

            ' Is_Active becomes str_D or str_N, the only two values the TextChanged handler on
            ' txt_aktivno leaves in place.
            If var_CurrentNacinPlacanja.Is_Active Then
                Me.txt_aktivno.Text = str_D
            Else
                Me.txt_aktivno.Text = str_N
            End If


        Catch ex As Exception
            ' Errors here are shown to the user as well as logged, while most handlers in this
            ' form only log them.
            Dim str_buff = "Code Error 6434635" & vbCrLf
            str_buff += mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim frm_msg As New frm_Pub_MESSAGEBOX(str_buff, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
            frm_msg.Dispose()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies skin colors and styles through mod_GUI_MAIN, then shows either the touch buttons or
    ''' the F-key label, depending on the program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            ' FORM COLORS
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            ' LABELS
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lblStat1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lblStat2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lblStat3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lblStat4)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lblStat5)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_payDesc_K)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_payDesc_G)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_payDesc_B)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_payDesc_P)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_payDesc_O)


            'F OPTIONS
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            ' TEXTBOX
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_naziv)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_kategorija)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_redoslijed)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_index)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_aktivno)

            'BUTTONS

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Kartice)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Gotovina)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Virman)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Prezentacija)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Ostalo)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_aktivno_DA)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_aktivno_NE)

            'Visible
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Kartice.Visible = False
                Me.UltraButton_Gotovina.Visible = False
                Me.UltraButton_Virman.Visible = False
                Me.UltraButton_Prezentacija.Visible = False
                Me.UltraButton_Ostalo.Visible = False

                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False

                Me.UltraButton_aktivno_DA.Visible = False
                Me.UltraButton_aktivno_NE.Visible = False

                Me.lbl_F_options.Visible = True
            Else
                Me.UltraButton_Kartice.Visible = True
                Me.UltraButton_Gotovina.Visible = True
                Me.UltraButton_Virman.Visible = True
                Me.UltraButton_Prezentacija.Visible = True
                Me.UltraButton_Ostalo.Visible = True

                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True

                Me.UltraButton_aktivno_DA.Visible = True
                Me.UltraButton_aktivno_NE.Visible = True

                Me.lbl_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter and Down move focus forward and Up moves it back, in tab order. The arguments limit
    ''' the move to tab stops, include nested controls and wrap at the ends.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_redoslijed.KeyDown, txt_naziv.KeyDown, txt_kategorija.KeyDown, txt_index.KeyDown, txt_aktivno.KeyDown
        'Handles textbox down and up keys -> to change to next/previous control
        Try
            Dim Var_active_textbox = DirectCast(sender, System.Windows.Forms.TextBox)

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                Me.SelectNextControl(ActiveControl, True, True, True, True)
            ElseIf e.KeyCode = Keys.Up Then
                Me.SelectNextControl(ActiveControl, False, True, True, True)
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323008" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On touch installations this opens an on-screen keyboard for the clicked box and writes its
    ''' result back. UltraButton_Keyboard_Click also calls it with the active box. txt_kategorija
    ''' gets no keyboard here, since its value is set by the category buttons, and txt_aktivno is
    ''' not wired to this handler.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_index.Click, txt_redoslijed.Click, txt_naziv.Click, txt_kategorija.Click
        Try
            'If on this machine we do not have enabled the onscreen keyboard - Return
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Return
            Dim Var_active_textbox = DirectCast(sender, System.Windows.Forms.TextBox)

            Select Case Var_active_textbox.Name
                Case Is = "txt_naziv"
                    memFrm_Touch_Keyboard_FULL.SetData(txt_naziv.Text, Me.txt_naziv.MaxLength, str_frmPayType_Keyboard_NAME)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                        Me.txt_naziv.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                    End If
                    ' Select and Focus bring focus back to the box after the modal keyboard
                    ' closes, so GotFocus restyles it and Up/Down continue from there.
                    Me.txt_naziv.Select()
                    Me.txt_naziv.Focus()

                Case Is = "txt_kategorija"

                Case Is = "txt_redoslijed"
                    ' The keyboard gets -1 when the box is empty or does not parse, for example
                    ' "abc". If the keyboard returns -1 the box is cleared, and the Validating
                    ' handler later turns that empty text into Max_Sort_Index.
                    Dim var_temp_value As Double = -1
                    Try
                        If Me.txt_redoslijed.Text <> "" Then var_temp_value = CDbl(Me.txt_redoslijed.Text)
                    Catch ex As Exception
                        'Do nothing if there is an exception
                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(var_temp_value, str_frmPayType_Keyboard_REDOSLIJED, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' CType rounds the keyboard's double to the nearest integer, so 4.6
                        ' becomes 5.
                        Dim var_sort_index = CType(memFrm_Touch_Keyboard_NUMBER.keyboard_Value, Integer)
                        If (var_sort_index = -1) Then
                            Me.txt_redoslijed.Text = ""
                        Else
                            Me.txt_redoslijed.Text = var_sort_index
                        End If
                    End If
                    Me.txt_redoslijed.Select()
                    Me.txt_redoslijed.Focus()

                Case Is = "txt_index"
                    ' Follows the same flow as the sort order, but the index Validating handler
                    ' later sets an emptied box to 1.
                    Dim var_temp_value As Double = -1
                    Try
                        If Me.txt_index.Text <> "" Then var_temp_value = CDbl(Me.txt_index.Text)
                    Catch ex As Exception
                        'Do nothing if there is an exception
                    End Try
                    memFrm_Touch_Keyboard_NUMBER.SetData(var_temp_value, mod_LANGUAGE_NEW.str_frmPayType_Keyboard_INDEKS, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()
                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim var_retValue = CType(memFrm_Touch_Keyboard_NUMBER.keyboard_Value, Integer)
                        If (var_retValue = -1) Then
                            Me.txt_index.Text = ""
                        Else
                            Me.txt_index.Text = var_retValue
                        End If

                    End If
                    Me.txt_index.Select()
                    Me.txt_index.Focus()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323009" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restyles the focused box. On touch installations it hides the keyboard button for the
    ''' category and active boxes, which have their own buttons, and shows it for the others.
    ''' </summary>
    Private Sub txt_ALL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_index.GotFocus, txt_redoslijed.GotFocus, txt_naziv.GotFocus, txt_kategorija.GotFocus, txt_aktivno.GotFocus

        Try
            'Set color change
            Dim var_text_box_active = DirectCast(sender, System.Windows.Forms.TextBox)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(var_text_box_active)

            If Not varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Select Case var_text_box_active.Name
                    Case Is = "txt_kategorija"
                        Me.UltraButton_Keyboard.Visible = False
                    Case Is = "txt_aktivno"
                        Me.UltraButton_Keyboard.Visible = False
                    Case Else
                        Me.UltraButton_Keyboard.Visible = True
                End Select
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323010" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_index.LostFocus, txt_redoslijed.LostFocus, txt_naziv.LostFocus, txt_kategorija.LostFocus, txt_aktivno.LostFocus
        Try
            Dim var_text_box_active = DirectCast(sender, System.Windows.Forms.TextBox)
            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(var_text_box_active)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323011" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Typing one of the five category letters in either case replaces the whole text with its
    ''' upper-case form. Other keys are not handled here, and TextChanged below decides the final
    ''' value.
    ''' </summary>
    Private Sub txt_kategorija_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_kategorija.KeyPress
        'Handles textbox which are not DA-NE type
        Try

            Dim Var_active_textbox = DirectCast(sender, System.Windows.Forms.TextBox)
            Select Case e.KeyChar
                Case Is = "K"
                    Var_active_textbox.Text = "K"
                Case Is = "G"
                    Var_active_textbox.Text = "G"
                Case Is = "B"
                    Var_active_textbox.Text = "B"

                Case Is = "P"
                    Var_active_textbox.Text = "P"
                Case Is = "O"
                    Var_active_textbox.Text = "O"

                Case Is = "k"
                    Var_active_textbox.Text = "K"
                Case Is = "g"
                    Var_active_textbox.Text = "G"
                Case Is = "b"
                    Var_active_textbox.Text = "B"

                Case Is = "p"
                    Var_active_textbox.Text = "P"
                Case Is = "o"
                    Var_active_textbox.Text = "O"
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323012" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Forces each box to a single allowed value. In the category box, lower-case letters become
    ''' upper case and anything else, such as "X", "KG" or an empty box, becomes G. The active box
    ''' keeps str_D and turns any other text into str_N. Setting Text here raises TextChanged again,
    ''' but that second pass assigns the same text, which raises no further event, so the recursion
    ''' ends.
    ''' </summary>
    Private Sub txt_ALL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_kategorija.TextChanged, txt_aktivno.TextChanged
        'Handles textbox kategorija and aktivno
        Try
            Dim Var_active_textbox = DirectCast(sender, System.Windows.Forms.TextBox)

            Select Case Var_active_textbox.Name

                Case Is = "txt_kategorija"
                    'KATEGORIJA
                    If Var_active_textbox.Text = "K" Or Var_active_textbox.Text = "k" Then
                        Var_active_textbox.Text = "K"
                    ElseIf Var_active_textbox.Text = "G" Or Var_active_textbox.Text = "g" Then
                        Var_active_textbox.Text = "G"
                    ElseIf Var_active_textbox.Text = "B" Or Var_active_textbox.Text = "b" Then
                        Var_active_textbox.Text = "B"
                    ElseIf Var_active_textbox.Text = "P" Or Var_active_textbox.Text = "p" Then
                        Var_active_textbox.Text = "P"
                    ElseIf Var_active_textbox.Text = "O" Or Var_active_textbox.Text = "o" Then
                        Var_active_textbox.Text = "O"
                    Else
                        Var_active_textbox.Text = "G"
                    End If

                Case Is = "txt_aktivno"
                    If Not Var_active_textbox.Text = str_D Then
                        Var_active_textbox.Text = str_N
                    End If
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323013" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the sort-order box. Non-numeric text, including empty text, becomes
    ''' Max_Sort_Index. Numbers are rounded to an integer and clamped to 1 to 100, so "0" becomes 1
    ''' and "250" becomes 100. e.Cancel is never set, so focus always moves on.
    ''' </summary>
    Private Sub txt_REDOSLIJED_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_redoslijed.Validating
        Try
            Dim Var_active_textbox = DirectCast(sender, System.Windows.Forms.TextBox)

            If Not IsNumeric(Var_active_textbox.Text) Then
                Var_active_textbox.Text = Max_Sort_Index.ToString
            Else
                'Check for value
                Dim var_curIndex = CType(Var_active_textbox.Text, Integer)
                If var_curIndex < 1 Then
                    var_curIndex = 1
                ElseIf var_curIndex > 100 Then
                    var_curIndex = 100
                End If
                Var_active_textbox.Text = CStr(var_curIndex)
            End If


        Catch ex As Exception
            ' Reached when the conversion throws, for example on "1E20", which passes IsNumeric
            ' but overflows Integer. In that case the box falls back to 1, not to Max_Sort_Index.
            Me.txt_redoslijed.Text = "1"
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76345512" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same rules as the sort-order check, except that non-numeric text becomes 1
    ''' instead of Max_Sort_Index.
    ''' </summary>
    Private Sub txt_INDEX_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_index.Validating
        Try
            Dim Var_active_textbox = DirectCast(sender, System.Windows.Forms.TextBox)

            If Not IsNumeric(Var_active_textbox.Text) Then
                Var_active_textbox.Text = "1"
            Else
                'Check for value
                Dim var_curIndex = CType(Var_active_textbox.Text, Integer)
                If var_curIndex < 1 Then
                    var_curIndex = 1
                ElseIf var_curIndex > 100 Then
                    var_curIndex = 100
                End If
                Var_active_textbox.Text = CStr(var_curIndex)
            End If


        Catch ex As Exception
            Me.txt_index.Text = "1"
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("76345512" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only letters are blocked, so digits, signs, punctuation and control keys still reach the
    ''' box, and Validating cleans up whatever they leave.
    ''' </summary>
    Private Sub txt_REDOSLIJED_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_redoslijed.KeyPress
        'Handles textbox which are not DA-NE type
        Try
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77656613" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Upper-cases the key and compares it with str_D and str_N, and a match sets the box to that
    ''' value. Any other printable key sets str_N, while control keys such as Backspace leave the
    ''' text alone.
    ''' </summary>
    Private Sub txt_txt_DA_NE_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_aktivno.KeyPress
        Try
            Dim Var_active_textbox = DirectCast(sender, System.Windows.Forms.TextBox)


            Select Case Char.ToUpper(e.KeyChar)
                Case Is = str_D
                    Var_active_textbox.Text = str_D
                Case Is = str_N
                    Var_active_textbox.Text = str_N
                Case Else
                    If Char.IsControl(e.KeyChar) Then

                    Else
                        Var_active_textbox.Text = str_N
                    End If

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434022" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Blocks letters in the same way as the sort-order box.
    ''' </summary>
    Private Sub txt_INDEX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_index.KeyPress
        'Handles textbox which are not DA-NE type
        Try
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77656442" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the form. An empty name shows an error and returns without setting a DialogResult, so
    ''' the dialog stays open. Otherwise the boxes are copied into var_CurrentNacinPlacanja, and the
    ''' mode picks update or insert. DialogResult.OK is set only when the database call does not
    ''' throw; on an error the message is shown and the dialog stays open.
    ''' </summary>
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            'ADD NEW element
            'GET -> Naziv Placanja
            If Me.txt_naziv.Text = "" Then
                Dim frm_msg As New frm_Pub_MESSAGEBOX(str_frmPayType_Error_EmptyName, Enum_MessageBox.MSG_ERROR)
                frm_msg.ShowDialog()
                frm_msg.Dispose()
                Return
            End If

            Me.var_CurrentNacinPlacanja.Naziv = Me.txt_naziv.Text
            Me.var_CurrentNacinPlacanja.Kategorija_ID = PaymentType_Get_FKid_FromChar(Me.txt_kategorija.Text)
            ' Provizija starts at 0.0 and is set to -1.0 further down for every category other
            ' than ID 1. So "K" keeps 0.0, while "G" (ID 2) gets -1.0.
            Me.var_CurrentNacinPlacanja.Provizija = 0.0

            'Get INDEX (SORT INDEX)
            Me.var_CurrentNacinPlacanja.SortIndex = mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(Me.txt_redoslijed.Text)
            Me.var_CurrentNacinPlacanja.Index = mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(Me.txt_index.Text)
            'SAFEGUR
            If Me.var_CurrentNacinPlacanja.SortIndex = -1 Then Me.var_CurrentNacinPlacanja.SortIndex = 0
            If Me.var_CurrentNacinPlacanja.Index = -1 Then Me.var_CurrentNacinPlacanja.Index = 0

            'Is_active
            If Me.txt_aktivno.Text = str_D Then
                Me.var_CurrentNacinPlacanja.Is_Active = True
            Else
                Me.var_CurrentNacinPlacanja.Is_Active = False
            End If

            If Not (Me.var_CurrentNacinPlacanja.Kategorija_ID = 1) Then
                var_CurrentNacinPlacanja.Provizija = -1.0
            End If

            'GENERATE Short naziv and long naziv
            var_CurrentNacinPlacanja.SysKat_Naziv_Short = modKonobar_Get_SYS_PLACANJE_NAME_SHORT_BY_ID(var_CurrentNacinPlacanja.Kategorija_ID)
            var_CurrentNacinPlacanja.SysKat_Naziv_Long = modKonobar_Get_SYS_PLACANJE_NAME_LONG_BY_ID(var_CurrentNacinPlacanja.Kategorija_ID)


            'INSERT AND UPDATE NEW ITEM TO DATABASE
            If Me.enum_FormMode = Enum_DialogMode.VIEW_EDIT Then
                ' The returned object replaces the reference, so callers read the saved item from
                ' var_CurrentNacinPlacanja.
                var_CurrentNacinPlacanja = var_DatabaseObject.DBase_Update_NACINI_PLACANJA(var_CurrentNacinPlacanja)
            ElseIf Me.enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                var_CurrentNacinPlacanja = var_DatabaseObject.DBase_Insert_NACINI_PLACANJA(var_CurrentNacinPlacanja)
            End If


            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Dim var_temp_message = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm_msg As New frm_Pub_MESSAGEBOX(var_temp_message, Enum_MessageBox.MSG_ERROR)
            frm_msg.ShowDialog()
            frm_msg.Dispose()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323016" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323017" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the keyboard for the box that has focus by passing it to txt_ALL_Click. The cast
    ''' expects ActiveControl to be a TextBox; anything else throws and is only logged.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            'Set focus to the textbox
            Dim tempActiveControl = Me.ActiveControl
            Dim var_active_textbox = DirectCast(tempActiveControl, System.Windows.Forms.TextBox)
            txt_ALL_Click(var_active_textbox, Nothing)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323018" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch equivalent of the Down key in txt_All_KeyDown, with the same tab-stop, nested and
    ''' wrapping arguments.
    ''' </summary>
    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(ActiveControl, True, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323019" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch equivalent of the Up key, moving focus backwards with the same arguments.
    ''' </summary>
    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(ActiveControl, False, True, True, True)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323020" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each category button writes its letter into txt_kategorija and focuses it. The active
    ''' buttons focus txt_aktivno first and then write str_D or str_N. Every assignment passes
    ''' through the TextChanged handler, which accepts these values unchanged.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Virman.Click, UltraButton_Prezentacija.Click, UltraButton_Ostalo.Click, UltraButton_Kartice.Click, UltraButton_Gotovina.Click, UltraButton_aktivno_NE.Click, UltraButton_aktivno_DA.Click

        Try
            Dim var_btn = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case var_btn.Name

                ' Each button's letter must match the mapping in PaymentType_Get_FKid_FromChar,
                ' because that letter is what gets saved as the category ID.
                Case Is = "UltraButton_Kartice"
                    txt_kategorija.Text = "K"
                    Me.txt_kategorija.Select()
                    Me.txt_kategorija.Focus()
                Case Is = "UltraButton_Gotovina"
                    txt_kategorija.Text = "G"
                    Me.txt_kategorija.Select()
                    Me.txt_kategorija.Focus()

                Case Is = "UltraButton_Virman"
                    txt_kategorija.Text = "B"
                    Me.txt_kategorija.Select()
                    Me.txt_kategorija.Focus()

                Case Is = "UltraButton_Prezentacija"
                    txt_kategorija.Text = "P"
                    Me.txt_kategorija.Select()
                    Me.txt_kategorija.Focus()
                Case Is = "UltraButton_Ostalo"
                    txt_kategorija.Text = "O"
                    Me.txt_kategorija.Select()
                    Me.txt_kategorija.Focus()

                Case Is = "UltraButton_aktivno_DA"
                    Me.txt_aktivno.Select()
                    Me.txt_aktivno.Focus()
                    Me.txt_aktivno.Text = str_D

                Case Is = "UltraButton_aktivno_NE"
                    Me.txt_aktivno.Select()
                    Me.txt_aktivno.Focus()
                    Me.txt_aktivno.Text = str_N
            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77323021" & vbCrLf & ex.ToString)
        End Try
    End Sub
End Class
