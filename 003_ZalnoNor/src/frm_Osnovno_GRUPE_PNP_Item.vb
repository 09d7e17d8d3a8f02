' Shows a small dialog that edits the percentage of one PNP group and saves it to the database as
' a new or an updated row. The caller passes the item and a dialog mode to SetData, shows the
' form, and then reads var_CurrentObj back after an OK result. OK (or F9) normalises the text,
' builds the display name from the percentage, and calls the insert or update on
' var_DatabaseObject. Program type PC hides the touch buttons and shows the F-key hint label
' instead; other program types get on-screen buttons and a touch number keyboard. Every handler
' catches its own exceptions and writes them to the error log.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.ComponentModel
Imports ZalnoNor.mod_CONSTANTS
Imports ZalnoNor.mod_MESSAGE_STRUCTURES
Imports ZalnoNor.mod_LANGUAGE

Public Class frm_Osnovno_GRUPE_PNP_Item
    ''' <summary>
    ''' Holds the mode given to SetData; until SetData runs it keeps the enum's default value, which
    ''' decides both the caption and whether OK inserts or updates.
    ''' </summary>
    Dim enum_FormMode As ZalnoNor.mod_CONSTANTS.Enum_DialogMode
    ''' <summary>
    ''' Object that OK fills in: ID from the insert in new mode, and Naziv and Postotak in both
    ''' modes; SetData swaps in the caller's instance when one is given.
    ''' </summary>
    Public var_CurrentObj As New cls_osn_GRUPA_PNP_Item
    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737000" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Captions are set on Load rather than in the constructor because the title depends on
    ''' enum_FormMode, so SetData has to be called before the form is first shown.
    ''' </summary>
    Private Sub frm_Osnovno_GRUPE_PNP_Item_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737001" + vbNewLine + ex.ToString)
        End Try
    End Sub
   
    ''' <summary>
    ''' Form-level shortcuts: Escape cancels, F9 runs the same save path as the OK button, and
    ''' F10/F11 open the shared calculator and calendar dialogs modally.
    ''' </summary>
    Private Sub frm_Osnovno_GRUPE_PNP_Item_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                Call UltraButton_OK_Click(Nothing, Nothing)
            End If
        Catch ex As Exception

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737002" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Used when SetData gets no item, leaving the field at zero for a new entry.
    ''' </summary>
    Public Sub ResetAllTextBoxesAndlabels()
        Try
            Me.txt_postotak.Text = "0,00"
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737003" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.lbl_headline.Text = str_PNP_GRUPA
            Me.lbl_stat2.Text = mod_LANGUAGE.str_PT_POSTOTAK_POREZA

            Me.lbl_F_options.Text = mod_LANGUAGE.str_frmPNPGroup_Foptions


            ' Any mode other than edit or new leaves the window caption unchanged.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = mod_LANGUAGE.str_frmPNPGroup_Caption_PNP_Edit
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = mod_LANGUAGE.str_frmPNPGroup_Caption_PNP_New

            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737004" + vbNewLine + ex.ToString)
        End Try

    End Sub

    Public Sub SetData(ByVal inData As cls_osn_GRUPA_PNP_Item, ByVal ViewInfo As mod_CONSTANTS.Enum_DialogMode)
        Try
            enum_FormMode = ViewInfo
            '******************************
            '  Init
            '******************************
            If inData Is Nothing Then
                Call ResetAllTextBoxesAndlabels()
                Return
            End If

            ' The caller's instance itself is kept, so the changes OK makes later are visible to
            ' the caller through its own reference.
            var_CurrentObj = inData

            ' The format groups thousands and always shows two decimals, e.g. 25 becomes 25.00,
            ' using the current culture's separators.
            txt_postotak.Text = inData.Postotak.ToString("####,##0.00")
           

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737005" + vbNewLine + ex.ToString)

            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)

        End Try

    End Sub
   


    ''' <summary>
    ''' Applies the shared skin to the labels, the text box and the buttons, then picks the control
    ''' set for the program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat2)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            Call mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(Me.txt_postotak)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            ' On PC the user works with the keyboard, so the touch buttons are hidden and the
            ' F-key hint label is shown instead.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                Me.lbl_F_options.Visible = True
            Else
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                Me.lbl_F_options.Visible = False
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737006" + vbNewLine + ex.ToString)
        End Try
    End Sub

#Region "GUI ARROW KEYS CONTROLS"

    ''' <summary>
    ''' Enter or Down moves to the next control in tab order and Up to the previous one, wrapping at
    ''' the ends, just like the down/up touch buttons.
    ''' </summary>
    Private Sub txt_All_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_postotak.KeyDown
        Try
            Dim objTextBox As TextBox = DirectCast(sender, System.Windows.Forms.TextBox)

            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down) Then
                Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            ElseIf (e.KeyCode = Keys.Up) Then
                Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737007" + vbNewLine + ex.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Opens the touch number keyboard for the field; on PC it does nothing so that a mouse click
    ''' just places the caret.
    ''' </summary>
    Private Sub txt_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_postotak.Click
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
                Exit Sub
            End If

            Dim objTextBox As TextBox = DirectCast(sender, System.Windows.Forms.TextBox)

            Select Case objTextBox.Name
                Case "txt_postotak"

                    ' -1 tells the keyboard there is no starting value; empty text or text that
                    ' fails to convert keeps that value.
                    Dim fpostotak As Double = -1
                    Try
                        If txt_postotak.Text <> "" Then
                            fpostotak = CDbl(txt_postotak.Text)
                        End If
                    Catch ex As Exception

                    End Try

                    memFrm_Touch_Keyboard_NUMBER.SetData(fpostotak, str_frmPNPGroup_Keyboard_POSTOTAK, False)
                    memFrm_Touch_Keyboard_NUMBER.ShowDialog()

                    If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim fKeyboard_value As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                        ' The keyboard hands back -1 for no value, which clears the field;
                        ' Validating later turns the empty text into 0.
                        If fKeyboard_value = -1 Then
                            txt_postotak.Text = ""
                        Else

                            txt_postotak.Text = fKeyboard_value.ToString("####,##0.00")
                        End If
                    End If

                    txt_postotak.Select()
                    txt_postotak.Focus()
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737008" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub txt_ALL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_postotak.GotFocus
        Try

            Dim objTextBox As TextBox = DirectCast(sender, System.Windows.Forms.TextBox)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(objTextBox)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737009" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub txt_ALL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_postotak.LostFocus
        Try
            Dim objTextBox As TextBox = DirectCast(sender, System.Windows.Forms.TextBox)

            mod_GUI_MAIN.SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(objTextBox)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737010" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Only letters are blocked; digits, separators and the minus sign still get through, and
    ''' Validating handles whatever is left.
    ''' </summary>
    Private Sub txt_postotak_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_postotak.KeyPress
        Try
            If Char.IsLetter(e.KeyChar) Then
                e.Handled = True
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737011" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Turns the text into a non-negative, formatted number: blank or non-numeric text becomes 0,
    ''' and a negative value is clamped, e.g. "-5" gives 0 and then "0.00".
    ''' </summary>
    Private Sub txt_postotak_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txt_postotak.Validating
        Try
            If txt_postotak.Text.Trim = "" Then
                txt_postotak.Text = "0"
                Exit Sub
            End If

            Dim fPausal As Double = 0

            If Not IsNumeric(txt_postotak.Text) Then
                txt_postotak.Text = "0"
            Else
                fPausal = CDbl(txt_postotak.Text)

                If fPausal < 0 Then
                    fPausal = 0
                End If
                txt_postotak.Text = fPausal.ToString("####,##0.00")
            End If
        Catch ex As Exception
            txt_postotak.Text = "0"
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737012" + vbNewLine + ex.ToString)
        End Try
    End Sub
    '******************************************************
    '   User Action - controls
    '******************************************************
    Private Sub UltraButton_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click
        Try

            Dim fName As String = ""
            ' F9 and the OK button do not move focus, so Validating is run here before the text
            ' is read.
            Call txt_postotak_Validating(txt_postotak, New System.ComponentModel.CancelEventArgs())
            ' After the Validating call above, the text is either "0" or a formatted non-negative
            ' number, so the conversion here gets a number.
            Dim fpostotak As Double = CDbl(txt_postotak.Text)
            Dim fID As Integer = 0

            ' The plain ToString has no fixed decimals, e.g. 25 gives "PNP (25%)" and 7.5 gives
            ' "PNP (7.5%)" with the culture's decimal separator.
            fName = "PNP (" & fpostotak.ToString & "%)"
            ' The object is updated only after the database call returns, so if that call throws,
            ' var_CurrentObj keeps its old values.
            If enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT Then
                Call var_DatabaseObject.DBase_Update_PNP_GRUPA(var_CurrentObj.ID, fName, fpostotak)

                var_CurrentObj.Naziv = fName
                var_CurrentObj.Postotak = fpostotak
                

            ElseIf enum_FormMode = mod_CONSTANTS.Enum_DialogMode.VIEW_NEW Then

                ' The new row's ID comes back from the insert and is stored so that the caller can
                ' refer to the saved group.
                var_CurrentObj.ID = var_DatabaseObject.DBase_Insert_PNP_GRUPA(fName, fpostotak)

                var_CurrentObj.Naziv = fName
                var_CurrentObj.Postotak = fpostotak
            End If
            ' This is reached in any mode that did not throw; if the mode is neither edit nor new,
            ' nothing is written but the result is still OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' When the save fails, the user sees a database error message, DialogResult stays
            ' unset, and the form stays open for another try.
            Dim msg As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMsg As New frm_Pub_MESSAGEBOX(msg, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737013" + vbNewLine + ex.ToString)
        End Try

    End Sub
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737014" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the text box click path for the focused control; if the active control is not a
    ''' TextBox, the cast throws and the handler only logs it.
    ''' </summary>
    Private Sub UltraButton_Keyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Keyboard.Click
        Try
            Dim objControl As Control = Me.ActiveControl
            Dim objTextBox As TextBox = DirectCast(objControl, System.Windows.Forms.TextBox)

            txt_ALL_Click(objTextBox, Nothing)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737015" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' These buttons do the same moves as the Down and Up keys for touch use.
    ''' </summary>
    Private Sub UltraButton_down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737016" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click
        Try
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("76737017" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Class
