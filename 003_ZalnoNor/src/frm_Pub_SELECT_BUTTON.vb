' Shows a modal picker that turns each row of a supplied DataTable into a large button and hands
' back two strings from the button the user clicks. The constructor stores the table and the
' column-mapping enum, then Init_ALL_Buttons builds the buttons, sizes the panel and form, stacks
' the buttons vertically and docks btn_exit in the last slot. Load then styles btn_exit through
' Display_GUI. One set of click and focus handlers serves both the generated buttons and btn_exit.
' The caller reads v_Selected_Data_1 and v_Selected_Data_2 only when DialogResult is OK; Exit or
' Escape gives Cancel and leaves them unset.
Imports System
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Public Class frm_Pub_SELECT_BUTTON

    'PUBLIC for User after Form show
    Public v_Selected_Data_1 As String
    ''' <summary>
    ''' Data_1 is copied from the clicked button's AccessibleDescription and Data_2 from its
    ''' AccessibleName, which hold the SERIJSKI_BROJ and TIP_UREDAJA columns in the
    ''' M2PLAY_POS_DEVICES case.
    ''' </summary>
    Public v_Selected_Data_2 As String
    ''' <summary>
    ''' Chooses which table columns feed the buttons. Only M2PLAY_POS_DEVICES reads columns; any
    ''' other value gives buttons with empty data.
    ''' </summary>
    Private Cur_Enum_Info_SELECT_BUTTON As Enum_Info_SELECT_BUTTON
    Private Cur_Button_DTable As DataTable
    '
    'Layout values
    '
    Private var_button_distance As Integer = 8
    ''' <summary>
    ''' Upper limit for the panel height; past it the buttons shrink instead of the form growing.
    ''' </summary>
    Private var_Form_max_heigth As Integer = 600
    '
    'Var
    '
    Private var_cal_Button_Heigth As Integer    'Real calculate button heigth
    ''' <summary>
    ''' Used only for the first sizing and the panel-height formula; the final height is
    ''' var_cal_Button_Heigth.
    ''' </summary>
    Private var_default_Button_Heigth As Integer = 80  'Default button heigth
    ''' <summary>
    ''' Counts data rows; the layout formulas add one more slot for btn_exit.
    ''' </summary>
    Private var_cntr_buttons As Integer = 0 'Calculate button counter
    '
    'INIT
    '
    Public Sub New(ByVal in_Button_DTable As DataTable, in_Enum_Info_SELECT_BUTTON As Enum_Info_SELECT_BUTTON)

        ' This call is required by the designer.
        Try
            InitializeComponent()
            '
            'Set Cur_Button_DTable
            '
            Cur_Button_DTable = in_Button_DTable
            ' Both fields must be set before Init_ALL_Buttons, which reads them.
            Cur_Enum_Info_SELECT_BUTTON = in_Enum_Info_SELECT_BUTTON
            '
            'Init all 
            '
            Init_ALL_Buttons()
            '
            ' Init all static strings
            '
            SetAllStaticStrings()

        Catch ex As Exception
            ' Errors are only logged, so the form may still open with some or all buttons missing.
            Call mod_log_ErrorFileWrite("609320000" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub Frm_Pub_Select_BUTTON_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Call Display_GUI()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("609320001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Frm_Pub_Select_BUTTON_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Try
            ' Escape - cancel form
            Select Case e.KeyValue
                ' Setting DialogResult on a modal form closes it, with the same result as the Exit
                ' button.
                Case Keys.Escape
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("609320002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Init used BUTTONS
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Init_ALL_Buttons()
        Try
            '
            'Loop add all button
            '
            For Each cur_BUTTON_dRow As DataRow In Cur_Button_DTable.Rows
                '
                ' Increase button counter
                '
                var_cntr_buttons += 1

                Dim v_STRING_FIRST As String
                Dim v_STRING_TWO As String
                Dim v_STRING_THREE As String

                ' In any case other than M2PLAY_POS_DEVICES all three strings are empty, so the
                ' button reads only an empty line and "()".
                Select Case Cur_Enum_Info_SELECT_BUTTON
                    '
                    'GET FIRST TWO COLUMN
                    '
                    Case Enum_Info_SELECT_BUTTON.M2PLAY_POS_DEVICES
                        v_STRING_FIRST = mod_convert_data_DB_To_APP_Get_TEXT(cur_BUTTON_dRow.Item("SERIJSKI_BROJ"))
                        v_STRING_TWO = mod_convert_data_DB_To_APP_Get_TEXT(cur_BUTTON_dRow.Item("OPIS"))
                        v_STRING_THREE = mod_convert_data_DB_To_APP_Get_TEXT(cur_BUTTON_dRow.Item("TIP_UREDAJA"))
                    Case Else
                        v_STRING_FIRST = ""
                        v_STRING_TWO = ""
                        v_STRING_THREE = ""
                End Select


                Dim cur_BUTTON As New Infragistics.Win.Misc.UltraButton

                ' The text shows the description over the serial number. The serial and type are
                ' also stored on the button so the click handler can read them without the
                ' DataRow.
                cur_BUTTON.Text = v_STRING_TWO & vbNewLine &
                        "(" & v_STRING_FIRST & ")"
                cur_BUTTON.AccessibleDescription = v_STRING_FIRST
                cur_BUTTON.AccessibleName = v_STRING_THREE
                '
                'Set Button default heigth
                '
                cur_BUTTON.Width = btn_exit.Width
                ' Width matches btn_exit so every button lines up. This height is temporary and is
                ' reset in the sizing loop below.
                cur_BUTTON.Height = var_default_Button_Heigth
                '
                'Set default style
                '
                cur_BUTTON.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                cur_BUTTON.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
                '
                'Add handlers
                '
                AddHandler cur_BUTTON.Click, AddressOf btn_ALL_Click
                ' These are the same handlers btn_exit is bound to through Handles.
                AddHandler cur_BUTTON.GotFocus, AddressOf btn_ALL_GotFocus
                AddHandler cur_BUTTON.LostFocus, AddressOf btn_ALL_LostFocus

                '
                'Check program type (add BUTTON as clickable or not)
                '
                If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                    ' On PC the button can take focus and starts with the lost-focus colours.
                    ' Passing Nothing as e is fine because the handler ignores it.
                    cur_BUTTON.AcceptsFocus = True
                    '
                    'Set default focus style; false or true in that case is OK
                    '
                    Call btn_ALL_LostFocus(cur_BUTTON, Nothing)
                Else
                    ' On other program types the buttons cannot take focus and get the static
                    ' button style.
                    cur_BUTTON.AcceptsFocus = False
                    '
                    ' Set Button NO_CLICK
                    '
                    Call SET_GUI_FORMS_ULTRA_BUTTON(cur_BUTTON)
                End If
                '
                'Add button to panel
                '
                Me.panel_buttons.Controls.Add(cur_BUTTON)
            Next

            '***************************************************************************************
            ' Set Form and Panel heigth
            '***************************************************************************************
            'Calculate real panel heigth
            '
            Dim var_Panel_heigth As Integer = (var_cntr_buttons + 1) * var_default_Button_Heigth + (var_cntr_buttons + 2) * var_button_distance
            '
            'Set Form and Panel Heigth max
            '
            If var_Panel_heigth > var_Form_max_heigth Then
                ' Panel height is (n+1)*80 + (n+2)*8. With 3 rows this is 320+40 = 360 and is
                ' kept. With 8 rows it is 720+80 = 800, which is capped to 600.
                var_Panel_heigth = var_Form_max_heigth
            End If
            '
            'Set Panels Height
            '
            panel_buttons.Height = var_Panel_heigth
            '
            'Change Form heigth
            '
            Me.Height = panel_buttons.Height + var_button_distance + 32
            '***************************************************************************************
            ' ALL BUTTON HEIGTH 
            '*******************************************************************************
            '
            'Calculate Button_Heigth
            '
            var_cal_Button_Heigth = (panel_buttons.Height - (var_cntr_buttons + 2) * var_button_distance) / (var_cntr_buttons + 1)
            'Set Button_Heigth
            Dim var_locX As Integer = var_button_distance
            ' Button height is (panel − (n+2)*8)/(n+1). For 8 rows that is (600−80)/9 ≈ 57.8,
            ' stored as 58 in the Integer. The buttons then sit at y = 8, 74, 140 and so on, 66
            ' apart. btn_exit is added only after this loop, so it is not stacked here.
            For Each Cur_Control As Control In Me.panel_buttons.Controls
                If TypeOf Cur_Control Is Infragistics.Win.Misc.UltraButton Then
                    Dim cur_BUTTON As Infragistics.Win.Misc.UltraButton
                    cur_BUTTON = Cur_Control
                    cur_BUTTON.Height = var_cal_Button_Heigth
                    cur_BUTTON.Width = btn_exit.Width
                    cur_BUTTON.Location = New System.Drawing.Point(var_button_distance, var_locX)
                    'Set var_locX
                    var_locX = var_locX + var_button_distance + var_cal_Button_Heigth

                End If
            Next

            '***************************************************************************************
            '
            'Add button Exit at last in panel
            '
            '*******************************************************************************
            Me.panel_buttons.Controls.Add(btn_exit)

            'Set Button_Heigth and location
            btn_exit.Height = var_cal_Button_Heigth
            ' btn_exit fills the extra slot at the bottom, one spacing above the panel edge. For 8
            ' rows that is 600−8−58 = 534, just below the last data button, which ends at 470+58 =
            ' 528.
            btn_exit.Location = New System.Drawing.Point(var_button_distance, (panel_buttons.Height - var_button_distance - var_cal_Button_Heigth))

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("609320003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    'Set all GUI static strings
    '
    Public Sub SetAllStaticStrings()
        Try
            'Set Name of the Form
            Me.Text = cLokal_SELECT_BUTTON_Header
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("609320004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    '''     Display GUI
    ''' </summary>
    ''' <remarks></remarks>
    Sub Display_GUI()
        Try


            '*********************************************
            '
            'Set Form Style
            '
            '*********************************************
            '
            'Set Background color
            '
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '
            'Set BUTTONS
            '
            ' Exit Button 
            '
            SET_GUI_FORMS_ULTRA_BUTTON(btn_exit)
            ' The generic style is applied first. On PC the button is then made focusable with
            ' lost-focus colours; otherwise it gets the non-focus style again.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                btn_exit.AcceptsFocus = True
                SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(btn_exit)
            Else
                btn_exit.AcceptsFocus = False
                SET_GUI_FORMS_ULTRA_BUTTON(btn_exit)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("609320005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Button Click Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ALL_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Try
            'Cast
            Dim cur_button As Infragistics.Win.Misc.UltraButton = sender

            ' Generated buttons are never given a Name, so only btn_exit matches here and every
            ' other button falls through to the selection.
            If cur_button.Name = "btn_exit" Then
                '
                'EXIT Click
                '
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If
            '
            'Found Button; selected data
            '
            v_Selected_Data_1 = cur_button.AccessibleDescription
            ' The two results come from the strings stored on the button in Init_ALL_Buttons.
            v_Selected_Data_2 = cur_button.AccessibleName
            '
            ' После што имаме Dialog_Result = OK форма се аутоматски гаси!! 
            '
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("609320006" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Button Got Focus Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ALL_GotFocus(sender As Object, e As EventArgs) Handles btn_exit.GotFocus
        Try
            'Cast
            Dim cur_button As Infragistics.Win.Misc.UltraButton = sender

            ' Colours change only on PC, the only program type where these buttons accept focus.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                cur_button.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
                cur_button.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
                cur_button.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("609320007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Button Lost Focus Event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ALL_LostFocus(sender As Object, e As EventArgs) Handles btn_exit.LostFocus
        Try
            'Cast
            Dim cur_button As Infragistics.Win.Misc.UltraButton = sender

            ' Init_ALL_Buttons also calls this directly to give each new button its unfocused
            ' colours.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                cur_button.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
                cur_button.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
                cur_button.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("609320008" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
