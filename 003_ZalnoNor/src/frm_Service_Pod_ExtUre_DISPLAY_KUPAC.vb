''' <summary>
''' Edits a cls_settings_display_kupac configuration and saves it. InitCurrentConfig copies the
''' object into an in-memory settings table bound to UltraGrid_Main, two labels and six
''' control-source fields. The buttons, F-keys and grid editors then change those holders.
''' GetNewConfigParams reads them back into a new object and turns each control source into device
''' characters with GetControlStringForDevice. Every close of the form runs SaveNewConfigParams,
''' which stores that object in varConfig_DISPLAY_KUPAC and serializes it to a file under
''' app_directory. The caller must construct the form and call InitCurrentConfig before showing it,
''' because the grid only gets its rows there.
''' </summary>
Public Class frm_Service_Pod_ExtUre_DISPLAY_KUPAC
    'Data
    Dim ComSpeed_DTable As DataTable
    ''' <summary>
    ''' Settings_DTable starts empty in New and gets one row per setting in InitCurrentConfig. Each
    ''' row carries a numeric ID that GetNewConfigParams later uses to find the edited value in the
    ''' grid, so the IDs in both methods must stay identical.
    ''' </summary>
    Dim Settings_DTable As DataTable
    ''' <summary>
    ''' The six control sources are kept here in their editable text form, as loaded from the config
    ''' or from a chosen device. They are converted into device characters only when
    ''' GetNewConfigParams builds the output object.
    ''' </summary>
    Dim var_cont_Cursor_Home As String = ""
    Dim var_cont_Text_Clear As String = ""
    Dim var_cont_Cursor_OFF As String = ""
    Dim var_cont_Cursor_ON As String = ""
    Dim var_cont_Blink_ON As String = ""
    Dim var_cont_Blink_OFF As String = ""
    '
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            '--------------------------------------------------------
            ' Set GUI
            Display_GUI()
            ' Get data
            ComSpeed_DTable = mod_DATATABLE_GET_DATA.mod_datatables_get_COM_SPEED()
            ' Set settings DT
            Settings_DTable = mod_SETTINGS.mod_settings_Get_Settings_DTable_Empty()
            '-----------------------------------
            SetAllStaticStrings()
            ' The shared display object gets DISPLAY_CLEARALL before ClosePort. Reversing the two
            ' would send the clear after the port is closed.
            Call mod_DISPLAY_KUPAC.DisplayKupacObj.DISPLAY_CLEARALL()
            Call mod_DISPLAY_KUPAC.DisplayKupacObj.ClosePort()
        Catch ex As Exception
            ' Each handler logs a distinct numeric prefix with the exception text, so a log entry
            ' identifies the method that failed.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340900" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Servis_Podesavanje_BarKod_Citac_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' The F-key shortcuts call the same click handlers as the buttons and pass Nothing,
            ' which is acceptable because none of those handlers reads sender or e. In PC mode the
            ' buttons are hidden and these keys are the only way in.
            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult closes the form, which still raises FormClosing and
                ' therefore still saves the current values.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Enter Then
                UltraButton_IzmjenaStavke_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F4 Then
                UltraButton_SelectDevice_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F6 Then
                UltraButton_Ukljucivanje_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F9 Then
                UltraButton_TestDevice_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340901" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Servis_Podesavanje_BarKod_Citac_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The save runs on every close, whether it comes from Escape, the Cancel button or the
            ' window itself.
            Call SaveNewConfigParams()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340902" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            ' All visible captions come from global string variables, so this method only assigns
            ' them and keeps no state.
            Me.Text = str_Podes_AddDisplay_Caption
            Me.lbl_description.Text = str_Podes_AddDisplay_MainLabel
            Me.lbl_stat_1.Text = str_Podes_AddDisplay_LblStat_1
            Me.lbl_stat_2.Text = str_Podes_AddDisplay_LblStat_2
            Me.lbl_F_options_1.Text = str_Podes_AddDisplay_Foptions_1
            Me.lbl_F_options_2.Text = str_Podes_AddDisplay_Foptions_2
            Me.UltraButton_Ukljucivanje.Text = str_Podes_AddDisplay_Btn_Ukljucivanje
            Me.UltraButton_SelectDevice.Text = str_Podes_AddDisplay_Btn_SelectDevice
            Me.UltraButton_TestDevice.Text = str_Podes_AddDisplay_Btn_TestDevice
            Me.UltraButton_IzmjenaStavke.Text = str_Podes_AddDisplay_Btn_Izmjeni
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340903" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub InitCurrentConfig(InObj As cls_settings_display_kupac)
        Try
            'Procitaj stanje iz obje.
            '--------------------------
            'Display USED
            If InObj.Display_IsUsed = True Then
                Me.lbl_barcode_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                Me.lbl_barcode_use.Text = str_DA
            Else
                Me.lbl_barcode_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                Me.lbl_barcode_use.Text = str_NE
            End If
            'Device name
            Me.lbl_device_name.Text = InObj.Display_DeviceTypeName
            'Now insert data in table of setting names
            Settings_DTable.Rows.Add(10000, 4, frm_Podes_AddDisplay_Item_CORRECT_CRO_LETTERS, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(InObj.Display_CorrectCroatianLetters))
            Settings_DTable.Rows.Add(10001, 4, frm_Podes_AddDisplay_Item_DISPLAY_CURSOR, "", mod_SETTINGS.mod_settings_Get_Value_ForGrid_BOOLEAN(InObj.Display_ShowCursor))
            Settings_DTable.Rows.Add(10200, 2, frm_Podes_AddDisplay_Item_BROJ_ZNAKOVA_PO_LINIJI, "", InObj.Display_NrOfChars_TOTAL)
            Settings_DTable.Rows.Add(10201, 2, frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE1_LEFT, "", InObj.Display_NrOfChars_Line1_Left)
            Settings_DTable.Rows.Add(10202, 2, frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE1_RIGHT, "", InObj.Display_NrOfChars_Line1_Right)
            Settings_DTable.Rows.Add(10203, 2, frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE2_LEFT, "", InObj.Display_NrOfChars_Line2_Left)
            Settings_DTable.Rows.Add(10204, 2, frm_Podes_AddDisplay_Item_BROJ_LINIJA_LINE2_RIGHT, "", InObj.Display_NrOfChars_Line2_Right)
            Settings_DTable.Rows.Add(10205, 2, frm_Podes_AddDisplay_Item_BAR_COM_PORT_NR, "", InObj.COM_Port)
            Settings_DTable.Rows.Add(10206, 5, frm_Podes_AddDisplay_Item_BAR_COM_PORT_SPEED, "", InObj.COM_Speed)
            'Set DT to grid
            Me.UltraGrid_Main.DataSource = Settings_DTable
            '----------------------------------------------------------------------------------------------------
            var_cont_Cursor_Home = InObj.CONTROL_SOURCE_Cursor_Home
            var_cont_Text_Clear = InObj.CONTROL_SOURCE_Text_Clear
            var_cont_Cursor_OFF = InObj.CONTROL_SOURCE_Cursor_OFF
            var_cont_Cursor_ON = InObj.CONTROL_SOURCE_Cursor_ON
            var_cont_Blink_ON = InObj.CONTROL_SOURCE_Blink_ON
            var_cont_Blink_OFF = InObj.CONTROL_SOURCE_Blink_OFF
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340904" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Function GetNewConfigParams() As cls_settings_display_kupac
        ' OutObj is created before the Try so the Catch can still return it, partly filled, when a
        ' grid lookup throws.
        Dim OutObj As New cls_settings_display_kupac
        Try
            ''Display USED
            If Me.lbl_barcode_use.Text = str_DA Then
                OutObj.Display_IsUsed = True
            Else
                OutObj.Display_IsUsed = False
            End If
            'Device name
            OutObj.Display_DeviceTypeName = Me.lbl_device_name.Text
            '
            OutObj.Display_CorrectCroatianLetters = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 10000)
            OutObj.Display_ShowCursor = mod_SETTINGS.mod_settings_Get_GridValue_BOOLEAN_By_ID(Me.UltraGrid_Main, 10001)
            OutObj.Display_NrOfChars_TOTAL = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 10200)
            OutObj.Display_NrOfChars_Line1_Left = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 10201)
            OutObj.Display_NrOfChars_Line1_Right = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 10202)
            OutObj.Display_NrOfChars_Line2_Left = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 10203)
            OutObj.Display_NrOfChars_Line2_Right = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 10204)
            OutObj.COM_Port = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 10205)
            ' COM speed is read as an integer even though it is chosen from a list, so the list
            ' column "COMspeed" must hold numbers.
            OutObj.COM_Speed = mod_SETTINGS.mod_settings_Get_GridValue_INTEGER_By_ID(Me.UltraGrid_Main, 10206)
            ' The object stores both forms of each control sequence: the source text, so the form
            ' can reload it, and the converted characters for sending.
            OutObj.CONTROL_SOURCE_Cursor_Home = var_cont_Cursor_Home
            OutObj.CONTROL_SOURCE_Text_Clear = var_cont_Text_Clear
            OutObj.CONTROL_SOURCE_Cursor_OFF = var_cont_Cursor_OFF
            OutObj.CONTROL_SOURCE_Cursor_ON = var_cont_Cursor_ON
            OutObj.CONTROL_SOURCE_Blink_ON = var_cont_Blink_ON
            OutObj.CONTROL_SOURCE_Blink_OFF = var_cont_Blink_OFF
            OutObj.CONTROL_Cursor_Home = Me.GetControlStringForDevice(var_cont_Cursor_Home)
            OutObj.CONTROL_Text_Clear = Me.GetControlStringForDevice(var_cont_Text_Clear)
            OutObj.CONTROL_Cursor_OFF = Me.GetControlStringForDevice(var_cont_Cursor_OFF)
            OutObj.CONTROL_Cursor_ON = Me.GetControlStringForDevice(var_cont_Cursor_ON)
            OutObj.CONTROL_Blink_ON = Me.GetControlStringForDevice(var_cont_Blink_ON)
            OutObj.CONTROL_Blink_OFF = Me.GetControlStringForDevice(var_cont_Blink_OFF)
            '------------------------------------
            Return OutObj
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340905" & vbNewLine & ex.ToString)
            Return OutObj
        End Try
    End Function
    Public Sub SaveNewConfigParams()
        Try
            ' The global config is replaced with what the form currently shows, even if the user
            ' never changed anything.
            varConfig_DISPLAY_KUPAC = Me.GetNewConfigParams()
            ' The path is app_directory joined to the config file name with a backslash. A failure
            ' to write is only logged, so the caller is not told.
            modFile_SaveObject_Serialized(varConfig_DISPLAY_KUPAC, app_directory & "\" & str_CONFIG_FILE_NAME_display_kupac)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340906" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Turns a control source such as "chr(12) + ABC" into device characters. Parts are separated
    ''' by "+", then trimmed and lowercased. A part starting with "chr(" loses those four characters
    ''' and its last character, and the rest is turned into the character with that code. Any other
    ''' part is appended as literal text. The example gives the character with code 12 followed by
    ''' "abc", because literal parts are lowercased as well.
    ''' </summary>
    Public Function GetControlStringForDevice(ByVal inString As String) As String
        Try
            Dim OutString As String = ""
            ' An empty source yields an empty result without parsing.
            If inString = "" Then
                Return ""
            End If
            Dim ParsString As String()
            ParsString = inString.Split("+")
            'Get lowercase
            For i As Integer = 0 To ParsString.Length - 1 Step 1
                ParsString(i) = ParsString(i).ToLower.Trim
            Next
            '
            For i As Integer = 0 To ParsString.Length - 1 Step 1
                If ParsString(i).StartsWith("chr(") = True Then
                    ParsString(i) = ParsString(i).Remove(0, 4)
                    ' This removes the last character whatever it is, so "chr(12)" becomes "12".
                    ' Spaces inside the brackets, as in "chr( 12 )", still convert because the
                    ' integer conversion accepts them.
                    ParsString(i) = ParsString(i).Remove(ParsString(i).Length - 1, 1)
                    OutString = OutString & Chr(CType(ParsString(i), Integer))
                Else
                    OutString = OutString & ParsString(i)
                End If
            Next
            Return OutString
        Catch ex As Exception
            ' A part that does not convert to an integer throws here, and the whole sequence
            ' becomes an empty string without being logged.
            Return ""
        End Try
    End Function
    Public Sub StartOption_COM_SPEED()
        Try
            ' The small list form is filled from ComSpeed_DTable, which was loaded once in the
            ' constructor.
            Dim ObjListSmall As New frm_Pub_LIST_SELECT_SMALL
            ObjListSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.COM_PORT_SPEED
            ObjListSmall.SetData(ComSpeed_DTable)
            ObjListSmall.ShowDialog()
            If ObjListSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The chosen speed is written straight into the active row's value cell. The
                ' caller has already checked that ActiveRow exists.
                Me.UltraGrid_Main.ActiveRow.Cells("Settings_Value").Value = ObjListSmall.sel_SortByRow.Cells("COMspeed").Value
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340923" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            ' 
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_device_name)
            '
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_2)
            '
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)
            '
            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Ukljucivanje)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_SelectDevice)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_TestDevice)
            '
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_IzmjenaStavke)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            '
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.UltraButton_SelectDevice.Visible = False
                Me.UltraButton_Ukljucivanje.Visible = False
                Me.UltraButton_TestDevice.Visible = False
                '
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_IzmjenaStavke.Visible = False
                Me.UltraButton_Cancel.Visible = False
                '
                Me.lbl_F_options_1.Visible = True
                Me.lbl_F_options_2.Visible = True
            Else
                Me.UltraButton_Ukljucivanje.Visible = True
                Me.UltraButton_SelectDevice.Visible = True
                Me.UltraButton_TestDevice.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_IzmjenaStavke.Visible = True
                Me.UltraButton_Cancel.Visible = True
                '
                Me.lbl_F_options_1.Visible = False
                Me.lbl_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340909" & vbNewLine & ex.ToString)
        End Try
    End Sub 'DONE
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the row that becomes active keeps the highlight on the row that the edit
            ' button or Enter will act on.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340911" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' All columns are first hidden and made read-only, so only the name and value columns
            ' set below are visible. Editing happens only through the dialogs opened from
            ' UltraButton_IzmjenaStavke_Click.
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)
            '------------------------------------------------------------------------
            ' DODATE IZRADU HEARDERA PREVIUSEN BY LANGUAGE
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 280, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJ, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340912" & vbNewLine & ex.ToString)
        End Try
    End Sub 'DONE
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click
        Try
            Dim SenderObject As Infragistics.Win.Misc.UltraButton = sender
            ' The button's Name is passed on, so the helper tells up from down by the control
            ' name, and renaming either button would change its behavior.
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, SenderObject.Name)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("34093315" & vbNewLine & ex.ToString)
        End Try
    End Sub 'DONE
    Private Sub UltraButton_IzmjenaStavke_Click(sender As Object, e As EventArgs) Handles UltraButton_IzmjenaStavke.Click
        Try
            If Me.UltraGrid_Main.ActiveRow Is Nothing = False Then
                With Me.UltraGrid_Main.ActiveRow
                    ' Settings_Type picks the editor: 5 opens the speed list and any other type
                    ' goes through the generic row editor.
                    Dim TypeId As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("Settings_Type").Value)
                    If TypeId = 5 Then
                        StartOption_COM_SPEED()
                    Else
                        ' UpdateData pushes the edited cell into Settings_DTable only when the
                        ' editor reports a change.
                        If mod_SETTINGS.mod_settings_E_D_I_T___R_O_W(Me.UltraGrid_Main.ActiveRow) = True Then Me.UltraGrid_Main.UpdateData()
                    End If
                End With
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340917" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_TestDevice_Click(sender As Object, e As EventArgs) Handles UltraButton_TestDevice.Click
        Try
            ' A test needs a selected device, so an empty device name stops here with an error
            ' message.
            If Me.lbl_device_name.Text = "" Then
                Dim ObjMSGBOX As New frm_Pub_MESSAGEBOX(str_Podes_AddDisplay_MsgBox_ErrorTest_NoDevice, Enum_MessageBox.MSG_ERROR)
                ObjMSGBOX.ShowDialog()
                Return
            End If
            '
            Dim ObjMSGBOX_Ask As New frm_Pub_MESSAGEBOX(str_Podes_AddDisplay_MsgBox_AskTest, Enum_MessageBox.MSG_QUESTION)
            ObjMSGBOX_Ask.ShowDialog()
            If ObjMSGBOX_Ask.DialogResult <> Windows.Forms.DialogResult.OK Then
                Return
            End If
            ' The test uses the values currently on screen rather than the saved config, so
            ' unsaved edits can be tried before the form closes.
            Dim TestParamsObj As cls_settings_display_kupac = Me.GetNewConfigParams
            Dim ObjWaitBW As New frm_Pub_WAIT_BW_MAIN()
            ' The wait form runs the display test for the action TEST_DISPLAY with the built
            ' object as its argument. Abort is the result it uses to report failure, and
            ' m_bw_ErrMess then holds the message shown to the user.
            ObjWaitBW.enum_IndexDBAction = Enum_DB_Wait.TEST_DISPLAY
            ObjWaitBW.ArgumentObj_1 = TestParamsObj
            ObjWaitBW.ShowDialog()
            If ObjWaitBW.DialogResult = Windows.Forms.DialogResult.Abort Then
                Dim ObjMSGBOX As New frm_Pub_MESSAGEBOX(ObjWaitBW.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                ObjMSGBOX.ShowDialog()
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("34434913" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Ukljucivanje_Click(sender As Object, e As EventArgs) Handles UltraButton_Ukljucivanje.Click
        Try
            ' Each click offers to switch the state to its opposite, and the label changes only
            ' when the user answers OK, so a cancelled question leaves the state as it was.
            If Me.lbl_barcode_use.Text = str_DA Then
                Dim ObjMSGBOX As New frm_Pub_MESSAGEBOX(str_Podes_AddDisplay_MsgBox_AskDisplay_OFF, Enum_MessageBox.MSG_QUESTION)
                ObjMSGBOX.ShowDialog()
                If ObjMSGBOX.DialogResult = Windows.Forms.DialogResult.OK Then
                    Me.lbl_barcode_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                    Me.lbl_barcode_use.Text = str_NE
                End If
            Else
                Dim ObjMSGBOX As New frm_Pub_MESSAGEBOX(str_Podes_AddDisplay_MsgBox_AskDisplay_ON, Enum_MessageBox.MSG_QUESTION)
                ObjMSGBOX.ShowDialog()
                If ObjMSGBOX.DialogResult = Windows.Forms.DialogResult.OK Then
                    Me.lbl_barcode_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                    Me.lbl_barcode_use.Text = str_DA
                End If
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340914" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_SelectDevice_Click(sender As Object, e As EventArgs) Handles UltraButton_SelectDevice.Click
        Try
            Dim DevicesKupacDTable As DataTable = mod_DISPLAY_KUPAC.GetKupacDisplay_Devices_DataTable()
            Dim ObjListSmall As New frm_Pub_LIST_SELECT_SMALL
            ObjListSmall.enum_CurFormSelectListSmall = Enum_SelectListSmall.DISPLAY_ZA_KUPCA
            ObjListSmall.SetData(DevicesKupacDTable)
            ObjListSmall.ShowDialog()
            '
            Me.Refresh()
            Application.DoEvents()
            ' On OK, the device name and all six control sources are replaced together from the
            ' chosen row, so the stored sequences always belong to the named device. Cancelling
            ' the list keeps the previous device and sequences.
            If ObjListSmall.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.lbl_device_name.Text = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ObjListSmall.sel_SortByRow.Cells("DeviceName").Value)
                '--------------- M O D E L 1 O 0 0 1 ------------------------------
                var_cont_Cursor_Home = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ObjListSmall.sel_SortByRow.Cells("CONTROL_Cursor_Home").Value)
                var_cont_Text_Clear = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ObjListSmall.sel_SortByRow.Cells("CONTROL_Text_Clear").Value)
                var_cont_Cursor_OFF = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ObjListSmall.sel_SortByRow.Cells("CONTROL_Cursor_OFF").Value)
                var_cont_Cursor_ON = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ObjListSmall.sel_SortByRow.Cells("CONTROL_Cursor_ON").Value)
                var_cont_Blink_ON = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ObjListSmall.sel_SortByRow.Cells("CONTROL_Blink_ON").Value)
                var_cont_Blink_OFF = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(ObjListSmall.sel_SortByRow.Cells("CONTROL_Blink_OFF").Value)
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("34543915" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Closing through this button still raises FormClosing, so the values shown are saved
            ' as on any other close.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("340915" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
