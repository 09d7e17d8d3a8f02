' Builds, edits and reads program settings held as rows with ID, type, name, description and value
' columns. The public editor entry point reads a row's type code and opens the matching input
' dialog: a desktop dialog or a touch keyboard, chosen by the licensed program type. It runs the
' entered value through a per-ID validation table and writes the result back into the same grid
' row's value cell, leaving saving to the caller. Numeric validators return -1 to mean "no value",
' which the editors turn into an empty cell and the display helpers also show as empty. The lookup
' helpers scan a settings grid for the first row with a given ID and convert its value cell,
' falling back to False, 0 or an empty string when no row matches.
Option Explicit On

Imports Infragistics.Win.UltraWinGrid

Module mod_SETTINGS

    ''' <summary>
    ''' Creates an empty table with the five settings columns that the grid helpers below read by
    ''' name (Settings_ID, Settings_Type, Settings_Name, Settings_Value). On any exception it logs
    ''' with its own code and returns Nothing, so callers must check for Nothing before binding or
    ''' filling it.
    ''' </summary>
    Public Function mod_settings_Get_Settings_DTable_Empty() As DataTable

        Try

            Dim dtOrders As DataTable = New DataTable

            dtOrders.Columns.Add("Settings_ID", Type.GetType("System.Int32"))
            dtOrders.Columns.Add("Settings_Type", Type.GetType("System.Int32"))
            dtOrders.Columns.Add("Settings_Name", Type.GetType("System.String"))
            dtOrders.Columns.Add("Settings_Description", Type.GetType("System.String"))
            ' The value column is typed Object so one column can hold text, formatted numbers,
            ' integers, the yes/no markers, folder paths and font names side by side.
            dtOrders.Columns.Add("Settings_Value", Type.GetType("System.Object"))

            Return dtOrders

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309009" & vbNewLine & ex.ToString)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Entry point for editing one settings row in place: the chosen editor overwrites the row's
    ''' Settings_Value cell and nothing is written to the database here. Type codes map as 1 text, 2
    ''' integer, 3 decimal, 4 yes/no, 5 folder, 6 font, and any other code returns False without
    ''' showing a dialog. Any exception, including a type cell that cannot be converted, is logged
    ''' and also yields False.
    ''' </summary>
    Public Function mod_settings_E_D_I_T___R_O_W(ByRef inRow As UltraGridRow) As Boolean
        'Returns TRUE, if DATA has been changed and has to be saved to database and
        'Returns FALSE, if DATA is not changed and NO Further action is needed

        Try

            Select Case CInt(mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Type").Value))

                Case 1
                    ' Types 1 to 3 have separate desktop and touch editors selected by the
                    ' licensed program type; every type other than PC gets the touch keyboard.
                    ' Types 4 to 6 use the same dialog on every program type.
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Return mod_settings_Insert_PC_TEXT(inRow) Else Return mod_settings_Insert_TOUCH_TEXT(inRow)

                Case 2
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Return mod_settings_Insert_PC_INTEGER(inRow) Else Return mod_settings_Insert_TOUCH_INTEGER(inRow)

                Case 3
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then Return mod_settings_Insert_PC_DOUBLE(inRow) Else Return mod_settings_Insert_TOUCH_DOUBLE(inRow)

                Case 4
                    Return mod_settings_Insert_YES_NO(inRow)

                Case 5
                    Return mod_settings_Insert_FILE_PATH(inRow)

                Case 6
                    Return mod_settings_Insert_FONT(inRow)

                Case Else
                    Return False

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309017" & vbNewLine & ex.ToString)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Shows a yes/no dialog preset from the current value and stores one of the two markers str_DA
    ''' or str_NE. True is returned whenever the user answers Yes or No, even if the answer equals
    ''' the old value; closing the dialog any other way leaves the cell untouched.
    ''' </summary>
    Private Function mod_settings_Insert_YES_NO(ByRef inRow As UltraGridRow) As Boolean
        'Returns TRUE, if DATA has been changed and has to be saved to database and
        'Returns FALSE, if DATA is not changed and NO Further action is needed

        Try

            Dim old_Settings_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Name").Value)
            Dim old_Settings_Type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Type").Value)
            Dim old_Settings_Value As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Value").Value)

            Dim bin_Val As Boolean
            ' Only an exact match with str_DA starts the dialog as True; an empty cell, str_NE or
            ' any other text starts it as False.
            If old_Settings_Value = str_DA Then bin_Val = True Else bin_Val = False

            Using frmDLG_DA_NE As New frm_Input_DA_NE(old_Settings_Name, bin_Val)
                frmDLG_DA_NE.ShowDialog()

                Select Case frmDLG_DA_NE.DialogResult

                    Case DialogResult.Yes
                        inRow.Cells("Settings_Value").Value = str_DA
                        Return True
                    Case DialogResult.No
                        inRow.Cells("Settings_Value").Value = str_NE
                        Return True
                    Case Else
                        Return False

                End Select
            End Using

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309018" & vbNewLine & ex.ToString)

        End Try

    End Function

    ''' <summary>
    ''' Desktop decimal editor: opens the number dialog in decimal mode with the current value and,
    ''' on OK, validates the typed value with mod_settings_Check_DOUBLE before storing it.
    ''' Cancelling returns False and leaves the cell as it was.
    ''' </summary>
    Private Function mod_settings_Insert_PC_DOUBLE(ByRef inRow As UltraGridRow) As Boolean
        'Returns TRUE, if DATA has been changed and has to be saved to database and
        'Returns FALSE, if DATA is not changed and NO Further action is needed

        Try

            Dim old_Settings_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_ID").Value)
            Dim old_Settings_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Name").Value)
            Dim old_Settings_Type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Type").Value)
            Dim old_Settings_Value As Double = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Value").Value)

            Using frmInputNUMBER As New frm_Input_NUMBER(old_Settings_Name, old_Settings_Value, Enum_InsertNumber.NR_DOUBLE)
                frmInputNUMBER.ShowDialog()

                If frmInputNUMBER.DialogResult = DialogResult.OK Then

                    ' A result of -1 is the validator's "no value" marker. For example setting 400
                    ' entered as 0.5 comes back as -1 and the cell is cleared.
                    Dim new_Value As Double = mod_settings_Check_DOUBLE(old_Settings_ID, frmInputNUMBER.newValue)
                    ' The cell receives formatted text, not a Double. For example 1234.5 is stored
                    ' as "1,234.50", with the group and decimal separators of the current culture.
                    If new_Value = -1 Then inRow.Cells("Settings_Value").Value = "" Else inRow.Cells("Settings_Value").Value = new_Value.ToString("####,##0.00")
                    Return True

                End If
            End Using
            Return False

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309019" & vbNewLine & ex.ToString)

        End Try

    End Function

    ''' <summary>
    ''' Desktop integer editor: opens the number dialog in integer mode, validates the typed value
    ''' with mod_settings_Check_INTEGER and writes the result back. Setting 203 is treated
    ''' differently from all other IDs when the validated value is -1.
    ''' </summary>
    Private Function mod_settings_Insert_PC_INTEGER(ByRef inRow As UltraGridRow) As Boolean
        'Returns TRUE, if DATA has been changed and has to be saved to database and
        'Returns FALSE, if DATA is not changed and NO Further action is needed

        Try

            Dim old_Settings_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_ID").Value)
            Dim old_Settings_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Name").Value)
            Dim old_Settings_Type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Type").Value)
            Dim old_Settings_Value As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Value").Value)

            Dim bin_GET_NEGATIVE_NUMBERS As Boolean
            ' Setting 203 is clamped to -23..23 by the validator, so -1 is a real value there and
            ' must be stored. For every other ID, -1 means "no value".
            If old_Settings_ID = 203 Then bin_GET_NEGATIVE_NUMBERS = True Else bin_GET_NEGATIVE_NUMBERS = False

            Using frmInputNUMBER As New frm_Input_NUMBER(old_Settings_Name, old_Settings_Value, Enum_InsertNumber.NR_INTEGER)
                frmInputNUMBER.ShowDialog()

                If frmInputNUMBER.DialogResult = DialogResult.OK Then

                    Dim new_Value As Integer = mod_settings_Check_INTEGER(old_Settings_ID, CInt(frmInputNUMBER.newValue))
                    ' Examples: setting 7200 entered as -1 stays -1 and the cell becomes empty.
                    ' Setting 4207 entered as -5 becomes -1 and is also cleared. Setting 203
                    ' entered as -1 is stored as -1. An ID with no validation rule that is typed
                    ' as -1 is cleared too.
                    If new_Value = -1 Then
                        If bin_GET_NEGATIVE_NUMBERS Then inRow.Cells("Settings_Value").Value = new_Value Else inRow.Cells("Settings_Value").Value = ""
                    Else
                        inRow.Cells("Settings_Value").Value = new_Value
                    End If

                    Return True

                End If
            End Using
            Return False

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309020" & vbNewLine & ex.ToString)

        End Try

    End Function

    ''' <summary>
    ''' Desktop text editor: shows the text dialog with the setting name and current value, then
    ''' stores the dialog's text after mod_settings_Check_STRING has normalised it. The numeric
    ''' argument passed here is 50, whereas the touch text editor passes 200.
    ''' </summary>
    Private Function mod_settings_Insert_PC_TEXT(ByRef inRow As UltraGridRow) As Boolean
        'Returns TRUE, if DATA has been changed and has to be saved to database and
        'Returns FALSE, if DATA is not changed and NO Further action is needed

        Try

            Dim old_Settings_ID As Integer = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_ID").Value)
            Dim old_Settings_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Name").Value)
            Dim old_Settings_Type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Type").Value)
            Dim old_Settings_Value As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Value").Value)

            Using frmInputTEXT As New frm_Input_TEXT(old_Settings_Name, 50, old_Settings_Value)
                frmInputTEXT.ShowDialog()

                If frmInputTEXT.DialogResult = DialogResult.OK Then

                    ' Only setting 8601 is changed by the string check; every other ID stores the
                    ' typed text unchanged, including an empty string.
                    inRow.Cells("Settings_Value").Value = mod_settings_Check_STRING(old_Settings_ID, frmInputTEXT.newValue)
                    Return True

                End If
            End Using
            Return False

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309021" & vbNewLine & ex.ToString)

        End Try

    End Function

    ''' <summary>
    ''' Touch decimal editor: uses the shared memFrm_Touch_Keyboard_NUMBER form, which is not
    ''' created or disposed here. SetData is therefore called before every ShowDialog so the form
    ''' shows this row's value and name instead of the previous edit's. The third argument is False
    ''' here, while the touch integer editor passes its negative-number flag in that position.
    ''' </summary>
    Private Function mod_settings_Insert_TOUCH_DOUBLE(ByRef inRow As UltraGridRow) As Boolean
        'Returns TRUE, if DATA has been changed and has to be saved to database and
        'Returns FALSE, if DATA is not changed and NO Further action is needed

        Try

            Dim old_Settings_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_ID").Value)
            Dim old_Settings_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Name").Value)
            Dim old_Settings_Type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Type").Value)
            Dim old_Settings_Value As Double = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Value").Value)

            memFrm_Touch_Keyboard_NUMBER.SetData(old_Settings_Value, old_Settings_Name, False)
            memFrm_Touch_Keyboard_NUMBER.ShowDialog()

            If memFrm_Touch_Keyboard_NUMBER.DialogResult = DialogResult.OK Then

                ' The keyboard result is read only after OK and then passes through the same
                ' decimal validation and -1 clearing rule as the desktop path.
                Dim new_value As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                Dim new_Value_VALIDATED As Double = mod_settings_Check_DOUBLE(old_Settings_ID, new_value)
                If new_Value_VALIDATED = -1 Then inRow.Cells("Settings_Value").Value = "" Else inRow.Cells("Settings_Value").Value = new_Value_VALIDATED.ToString("####,##0.00")
                Return True

            End If
            Return False

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309022" & vbNewLine & ex.ToString)

        End Try

    End Function

    ''' <summary>
    ''' Touch integer editor: creates a fresh touch number form for each edit, and Display_GUI runs
    ''' before SetData. Validation and the handling of -1 match the desktop integer editor, so only
    ''' setting 203 keeps a stored -1.
    ''' </summary>
    Private Function mod_settings_Insert_TOUCH_INTEGER(ByRef inRow As UltraGridRow) As Boolean
        'Returns TRUE, if DATA has been changed and has to be saved to database and
        'Returns FALSE, if DATA is not changed and NO Further action is needed

        Try

            Dim old_Settings_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_ID").Value)
            Dim old_Settings_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Name").Value)
            Dim old_Settings_Type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Type").Value)
            Dim old_Settings_Value As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Value").Value)

            Using frmINPUT_TOUCH_INT As New frm_Input_NUMBER_Touch
                frmINPUT_TOUCH_INT.Display_GUI()

                Dim bin_GET_NEGATIVE_NUMBERS As Boolean
                ' The flag is passed to the keyboard through SetData and is reused below to decide
                ' whether a validated -1 is stored or cleared.
                If old_Settings_ID = 203 Then bin_GET_NEGATIVE_NUMBERS = True Else bin_GET_NEGATIVE_NUMBERS = False

                frmINPUT_TOUCH_INT.SetData(old_Settings_Value, old_Settings_Name, bin_GET_NEGATIVE_NUMBERS)
                frmINPUT_TOUCH_INT.ShowDialog()

                If frmINPUT_TOUCH_INT.DialogResult = DialogResult.OK Then

                    ' CInt converts the keyboard value to Integer before validation. A value
                    ' outside the Integer range throws and is logged by the Catch block.
                    Dim new_Value As Integer = CInt(frmINPUT_TOUCH_INT.keyboard_Value)
                    Dim new_Value_VALIDATED As Integer = mod_settings_Check_INTEGER(old_Settings_ID, new_Value)
                    If new_Value_VALIDATED = -1 Then
                        If bin_GET_NEGATIVE_NUMBERS Then
                            If bin_GET_NEGATIVE_NUMBERS Then inRow.Cells("Settings_Value").Value = new_Value_VALIDATED Else inRow.Cells("Settings_Value").Value = ""
                        Else
                            inRow.Cells("Settings_Value").Value = ""
                        End If
                    Else
                        inRow.Cells("Settings_Value").Value = new_Value_VALIDATED
                    End If

                    Return True

                End If
            End Using
            Return False

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309023" & vbNewLine & ex.ToString)

        End Try

    End Function

    ''' <summary>
    ''' Touch text editor: uses the shared full keyboard form, so SetData must refresh its text, the
    ''' value 200 and the caption before each ShowDialog. On OK it stores keyboard_string after the
    ''' same string check used by the desktop text editor.
    ''' </summary>
    Private Function mod_settings_Insert_TOUCH_TEXT(ByRef inRow As UltraGridRow) As Boolean
        'Returns TRUE, if DATA has been changed and has to be saved to database and
        'Returns FALSE, if DATA is not changed and NO Further action is needed

        Try

            Dim old_Settings_ID As Integer = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_ID").Value)
            Dim old_Settings_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Name").Value)
            Dim old_Settings_Type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Type").Value)
            Dim old_Settings_Value As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Value").Value)

            memFrm_Touch_Keyboard_FULL.SetData(old_Settings_Value, 200, old_Settings_Name)
            memFrm_Touch_Keyboard_FULL.ShowDialog()

            If memFrm_Touch_Keyboard_FULL.DialogResult = DialogResult.OK Then

                inRow.Cells("Settings_Value").Value = mod_settings_Check_STRING(old_Settings_ID, memFrm_Touch_Keyboard_FULL.keyboard_string)
                Return True

            End If
            Return False

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309024" & vbNewLine & ex.ToString)

        End Try

    End Function

    ''' <summary>
    ''' Folder editor: opens a folder browser that starts at the current value and allows creating
    ''' new folders. On OK it stores the chosen folder path; on cancel or error it returns False and
    ''' leaves the cell unchanged.
    ''' </summary>
    Private Function mod_settings_Insert_FILE_PATH(ByRef inRow As UltraGridRow) As Boolean
        'Returns TRUE, if DATA has been changed and has to be saved to database and
        'Returns FALSE, if DATA is not changed and NO Further action is needed

        Try

            Dim old_Settings_ID As Integer = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_ID").Value)
            Dim old_Settings_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Name").Value)
            Dim old_Settings_Type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Type").Value)
            Dim old_Settings_Value As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Value").Value)

            Dim folderBrowserDlg As System.Windows.Forms.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
            folderBrowserDlg.Description = "Select the Folder"
            folderBrowserDlg.ShowNewFolderButton = True
            folderBrowserDlg.SelectedPath = old_Settings_Value

            Dim dlgResult As DialogResult = folderBrowserDlg.ShowDialog()

            If dlgResult = DialogResult.OK Then

                Dim returnValue As String = folderBrowserDlg.SelectedPath()
                ' Makes sure the stored path always ends in a backslash. For example C:\Data
                ' becomes C:\Data\, while C:\ is left as it is.
                If returnValue.EndsWith("\") = False Then returnValue = returnValue & "\"

                inRow.Cells("Settings_Value").Value = returnValue
                Return True

            End If
            Return False

        Catch ex As Exception
            ' Unlike most editors here, this Catch returns False explicitly after logging.
            mod_log_ErrorFileWrite("243223021" & vbNewLine & ex.ToString)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Font editor: the font dialog does not start from the stored value, and only the chosen
    ''' font's family name is stored, so any size or style picked in the dialog is discarded. Errors
    ''' are shown to the user in a message box rather than written to the error log.
    ''' </summary>
    Private Function mod_settings_Insert_FONT(ByRef inRow As UltraGridRow) As Boolean
        'Returns TRUE, if DATA has been changed and has to be saved to database and
        'Returns FALSE, if DATA is not changed and NO Further action is needed

        Try

            Dim old_Settings_ID As Integer = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_ID").Value)
            Dim old_Settings_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Name").Value)
            Dim old_Settings_Type As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(inRow.Cells("Settings_Type").Value)
            Dim old_Settings_Value As String = mod_convert_data_DB_To_APP_Get_TEXT(inRow.Cells("Settings_Value").Value)

            Dim fontDialog As New System.Windows.Forms.FontDialog()

            If (fontDialog.ShowDialog() = DialogResult.OK) Then
                inRow.Cells("Settings_Value").Value = fontDialog.Font.Name
                Return True
            End If
            Return False

        Catch ex As Exception
            Dim frm = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Integer validation table keyed by setting ID. Most rules do one of two things: clamp the
    ''' value into a range, or keep it only if it is in an allowed set and otherwise substitute a
    ''' fallback, usually 0 and sometimes 1. IDs not listed pass through unchanged, and an exception
    ''' returns 0.
    ''' </summary>
    Private Function mod_settings_Check_INTEGER(ByVal in_SettingsID As Integer, ByVal in_Val As Integer) As Integer

        Try

            Dim out_Val As Integer = in_Val

            Select Case in_SettingsID

                ' Clamp to -23..23: -30 becomes -23, 40 becomes 23 and 5 stays 5. This is the only
                ' rule that allows negative results other than -1.
                Case 203 : If in_Val < -23 Then out_Val = -23 Else If in_Val > 23 Then out_Val = 23 Else out_Val = in_Val
                ' Allowed values 1..3 with fallback 1: 0 or 7 becomes 1. The And operator
                ' evaluates every comparison, which is harmless on integers.
                Case 204 : If in_Val <> 1 And in_Val <> 2 And in_Val <> 3 Then out_Val = 1 Else out_Val = in_Val

                ' Any value other than 1, including 2 or -1, becomes 0.
                Case 206 : If in_Val = 1 Then out_Val = 1 Else out_Val = 0
                Case 207 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val
                Case 208 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val
                Case 209 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val

                ' IDs 210 to 212 are clamped to 8..20: 5 becomes 8 and 25 becomes 20.
                Case 210 : If in_Val < 8 Then out_Val = 8 Else If in_Val > 20 Then out_Val = 20 Else out_Val = in_Val
                Case 211 : If in_Val < 8 Then out_Val = 8 Else If in_Val > 20 Then out_Val = 20 Else out_Val = in_Val
                Case 212 : If in_Val < 8 Then out_Val = 8 Else If in_Val > 20 Then out_Val = 20 Else out_Val = in_Val
                Case 213 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val
                Case 214 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 99 Then out_Val = 99 Else out_Val = in_Val


                ' IDs 2200, 2201 and 2241 to 2244 keep 1 or 2; anything else, such as 0, 3 or -1,
                ' becomes 0.
                Case 2200 : If in_Val = 1 Then out_Val = 1 Else If in_Val = 2 Then out_Val = 2 Else out_Val = 0
                Case 2201 : If in_Val = 1 Then out_Val = 1 Else If in_Val = 2 Then out_Val = 2 Else out_Val = 0

                Case 2241 : If in_Val = 1 Then out_Val = 1 Else If in_Val = 2 Then out_Val = 2 Else out_Val = 0
                Case 2242 : If in_Val = 1 Then out_Val = 1 Else If in_Val = 2 Then out_Val = 2 Else out_Val = 0
                Case 2243 : If in_Val = 1 Then out_Val = 1 Else If in_Val = 2 Then out_Val = 2 Else out_Val = 0
                Case 2244 : If in_Val = 1 Then out_Val = 1 Else If in_Val = 2 Then out_Val = 2 Else out_Val = 0

                ' The 3200 group alternates ranges: 3200, 3202 and 3204 are clamped to 80..300,
                ' and 3201, 3203 and 3205 to 15..200. For example 3200 entered as 50 becomes 80.
                Case 3200 : If in_Val < 80 Then out_Val = 80 Else If in_Val > 300 Then out_Val = 300 Else out_Val = in_Val
                Case 3201 : If in_Val < 15 Then out_Val = 15 Else If in_Val > 200 Then out_Val = 200 Else out_Val = in_Val

                Case 3202 : If in_Val < 80 Then out_Val = 80 Else If in_Val > 300 Then out_Val = 300 Else out_Val = in_Val
                Case 3203 : If in_Val < 15 Then out_Val = 15 Else If in_Val > 200 Then out_Val = 200 Else out_Val = in_Val
                Case 3204 : If in_Val < 80 Then out_Val = 80 Else If in_Val > 300 Then out_Val = 300 Else out_Val = in_Val
                Case 3205 : If in_Val < 15 Then out_Val = 15 Else If in_Val > 200 Then out_Val = 200 Else out_Val = in_Val
                Case 3206 : If in_Val < 30 Then out_Val = 30 Else If in_Val > 200 Then out_Val = 200 Else out_Val = in_Val
                Case 3207 : If in_Val < 30 Then out_Val = 30 Else If in_Val > 200 Then out_Val = 200 Else out_Val = in_Val
                ' 3208 keeps 1..3 and maps everything else to 0, while 3210 and 3211 also accept 0
                ' itself.
                Case 3208 : If in_Val = 1 Then out_Val = 1 Else If in_Val = 2 Then out_Val = 2 Else If in_Val = 3 Then out_Val = 3 Else out_Val = 0
                Case 3209 : If in_Val = 1 Then out_Val = 1 Else out_Val = 0
                Case 3210 : If in_Val = 0 Or in_Val = 1 Or in_Val = 2 Then out_Val = in_Val Else out_Val = 0
                Case 3211 : If in_Val = 0 Or in_Val = 1 Or in_Val = 2 Or in_Val = 3 Then out_Val = in_Val Else out_Val = 0

                ' Allowed 0..4 with fallback 0. The 4201, 4202 and 4208 rules below use 1..3 with
                ' fallback 1.
                Case 4200 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 And in_Val <> 3 And in_Val <> 4 Then out_Val = 0 Else out_Val = in_Val
                Case 4201 : If in_Val <> 1 And in_Val <> 2 And in_Val <> 3 Then out_Val = 1 Else out_Val = in_Val
                Case 4202 : If in_Val <> 1 And in_Val <> 2 And in_Val <> 3 Then out_Val = 1 Else out_Val = in_Val
                Case 4203 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val
                Case 4204 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val
                Case 4205 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val
                Case 4206 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val
                ' Negative input becomes -1 rather than 0, so the integer editors clear the cell.
                ' For example -7 becomes -1 and an empty cell is stored; 1500 becomes 1000.
                Case 4207 : If in_Val < 0 Then out_Val = -1 Else If in_Val > 1000 Then out_Val = 1000 Else out_Val = in_Val
                Case 4208 : If in_Val <> 1 And in_Val <> 2 And in_Val <> 3 Then out_Val = 1 Else out_Val = in_Val
                ' Accepts 0..5, but an invalid value falls back to 1, not 0. For example 9 becomes
                ' 1.
                Case 4209 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 And in_Val <> 3 And in_Val <> 4 And in_Val <> 5 Then out_Val = 1 Else out_Val = in_Val

                Case 6202 : If in_Val < 1 Then out_Val = 1 Else If in_Val > 10 Then out_Val = 10 Else out_Val = in_Val
                Case 6203 : If in_Val < 1 Then out_Val = 1 Else If in_Val > 30 Then out_Val = 30 Else out_Val = in_Val
                Case 6204 : If in_Val <> 1 Then out_Val = 0 Else out_Val = in_Val
                Case 6205 : If in_Val <> 1 Then out_Val = 0 Else out_Val = in_Val

                ' IDs 7200, 7201, 7208, 7209 and 7214 keep -1 as entered, which the editors then
                ' turn into an empty cell. Other negatives become 0 and values above 99 become 99:
                ' -5 becomes 0 and 150 becomes 99.
                Case 7200 : If in_Val = -1 Then out_Val = -1 Else If in_Val < 0 Then out_Val = 0 Else If in_Val > 99 Then out_Val = 99 Else out_Val = in_Val
                Case 7201 : If in_Val = -1 Then out_Val = -1 Else If in_Val < 0 Then out_Val = 0 Else If in_Val > 99 Then out_Val = 99 Else out_Val = in_Val
                Case 7208 : If in_Val = -1 Then out_Val = -1 Else If in_Val < 0 Then out_Val = 0 Else If in_Val > 99 Then out_Val = 99 Else out_Val = in_Val
                Case 7209 : If in_Val = -1 Then out_Val = -1 Else If in_Val < 0 Then out_Val = 0 Else If in_Val > 99 Then out_Val = 99 Else out_Val = in_Val
                Case 7214 : If in_Val = -1 Then out_Val = -1 Else If in_Val < 0 Then out_Val = 0 Else If in_Val > 99 Then out_Val = 99 Else out_Val = in_Val

                ' Clamp to 1..1000. Zero and negative input become 1, so this setting cannot be
                ' cleared through the editor.
                Case 8200 : If in_Val < 1 Then out_Val = 1 Else If in_Val > 1000 Then out_Val = 1000 Else out_Val = in_Val

                Case 9200 : If in_Val < 5 Then out_Val = 5 Else If in_Val > 20 Then out_Val = 20 Else out_Val = in_Val
                ' Clamp to 200..3000: 100 becomes 200.
                Case 9201 : If in_Val < 200 Then out_Val = 200 Else If in_Val > 3000 Then out_Val = 3000 Else out_Val = in_Val

                ' 10200 is clamped to 1..60, 10201 to 10204 to 1..50, and 10205 to 1..20.
                Case 10200 : If in_Val < 1 Then out_Val = 1 Else If in_Val > 60 Then out_Val = 60 Else out_Val = in_Val
                Case 10201 : If in_Val < 1 Then out_Val = 1 Else If in_Val > 50 Then out_Val = 50 Else out_Val = in_Val
                Case 10202 : If in_Val < 1 Then out_Val = 1 Else If in_Val > 50 Then out_Val = 50 Else out_Val = in_Val
                Case 10203 : If in_Val < 1 Then out_Val = 1 Else If in_Val > 50 Then out_Val = 50 Else out_Val = in_Val
                Case 10204 : If in_Val < 1 Then out_Val = 1 Else If in_Val > 50 Then out_Val = 50 Else out_Val = in_Val
                Case 10205 : If in_Val < 1 Then out_Val = 1 Else If in_Val > 20 Then out_Val = 20 Else out_Val = in_Val

                ' The 39200 to 39212 block repeats a set-range-cap pattern. Allowed 0..4 with
                ' fallback 0, then clamp 0..99, then clamp 0..1000 (checked upper bound first,
                ' with the same result).
                Case 39200 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 And in_Val <> 3 And in_Val <> 4 Then out_Val = 0 Else out_Val = in_Val
                Case 39201 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 99 Then out_Val = 99 Else out_Val = in_Val
                Case 39202 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 And in_Val <> 3 And in_Val <> 4 Then out_Val = 0 Else out_Val = in_Val
                Case 39203 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 And in_Val <> 3 And in_Val <> 4 Then out_Val = 0 Else out_Val = in_Val
                Case 39204 : If in_Val > 1000 Then out_Val = 1000 Else If in_Val < 0 Then out_Val = 0 Else out_Val = in_Val

                Case 39205 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 And in_Val <> 3 And in_Val <> 4 Then out_Val = 0 Else out_Val = in_Val
                Case 39206 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 99 Then out_Val = 99 Else out_Val = in_Val
                Case 39207 : If in_Val > 1000 Then out_Val = 1000 Else If in_Val < 0 Then out_Val = 0 Else out_Val = in_Val

                Case 39208 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 And in_Val <> 3 And in_Val <> 4 Then out_Val = 0 Else out_Val = in_Val
                Case 39209 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 99 Then out_Val = 99 Else out_Val = in_Val
                Case 39210 : If in_Val > 1000 Then out_Val = 1000 Else If in_Val < 0 Then out_Val = 0 Else out_Val = in_Val

                Case 39211 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 And in_Val <> 3 And in_Val <> 4 Then out_Val = 0 Else out_Val = in_Val
                Case 39212 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 99 Then out_Val = 99 Else out_Val = in_Val
                ' 39213 and 39214 keep only 0 or 1; anything else becomes 0.
                Case 39213 : If in_Val <> 0 And in_Val <> 1 Then out_Val = 0 Else out_Val = in_Val
                Case 39214 : If in_Val <> 0 And in_Val <> 1 Then out_Val = 0 Else out_Val = in_Val

                ' Allowed 0..3 with fallback 0.
                Case 12201 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 And in_Val <> 3 Then out_Val = 0 Else out_Val = in_Val
                Case 32201 : If in_Val <> 0 And in_Val <> 1 Then out_Val = 0 Else out_Val = in_Val
                ' Clamp to 8..40: 50 becomes 40.
                Case 32202 : If in_Val < 8 Then out_Val = 8 Else If in_Val > 40 Then out_Val = 40 Else out_Val = in_Val
                Case 32203 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 And in_Val <> 3 And in_Val <> 4 Then out_Val = 0 Else out_Val = in_Val
                Case 32204 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val

                Case 40200 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val

                Case 41200 : If in_Val <> 0 And in_Val <> 1 Then out_Val = 0 Else out_Val = in_Val
                ' Keeps 0 or 1 and maps everything else to 0, the same outcome as the 41200 rule
                ' above.
                Case 41202 : If in_Val = 0 Then out_Val = 0 Else If in_Val = 1 Then out_Val = 1 Else out_Val = 0

                ' 14201 and 14202 are clamped to 9..20. 14203 to 14206 keep 0 or 1 but fall back
                ' to 1: 5 becomes 1.
                Case 14201 : If in_Val < 9 Then out_Val = 9 Else If in_Val > 20 Then out_Val = 20 Else out_Val = in_Val
                Case 14202 : If in_Val < 9 Then out_Val = 9 Else If in_Val > 20 Then out_Val = 20 Else out_Val = in_Val
                Case 14203 : If in_Val <> 0 And in_Val <> 1 Then out_Val = 1 Else out_Val = in_Val
                Case 14204 : If in_Val <> 0 And in_Val <> 1 Then out_Val = 1 Else out_Val = in_Val
                Case 14205 : If in_Val <> 0 And in_Val <> 1 Then out_Val = 1 Else out_Val = in_Val
                Case 14206 : If in_Val <> 0 And in_Val <> 1 Then out_Val = 1 Else out_Val = in_Val

                Case 42201 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 200 Then out_Val = 200 Else out_Val = in_Val
                Case 42202 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 200 Then out_Val = 200 Else out_Val = in_Val
                ' Same rule as 4207: any negative becomes -1, so the cell is cleared, and the cap
                ' is 1000.
                Case 42203 : If in_Val < 0 Then out_Val = -1 Else If in_Val > 1000 Then out_Val = 1000 Else out_Val = in_Val

                Case 78204 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val
                Case 79200 : If in_Val <> 0 And in_Val <> 1 Then out_Val = 0 Else out_Val = in_Val

                ' 188200 allows 0..2 with fallback 0; 188201 to 188205 are clamped to 0..1000.
                Case 188200 : If in_Val <> 0 And in_Val <> 1 And in_Val <> 2 Then out_Val = 0 Else out_Val = in_Val
                Case 188201 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 1000 Then out_Val = 1000 Else out_Val = in_Val
                Case 188202 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 1000 Then out_Val = 1000 Else out_Val = in_Val
                Case 188203 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 1000 Then out_Val = 1000 Else out_Val = in_Val
                Case 188204 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 1000 Then out_Val = 1000 Else out_Val = in_Val
                Case 188205 : If in_Val < 0 Then out_Val = 0 Else If in_Val > 1000 Then out_Val = 1000 Else out_Val = in_Val

                ' An ID with no rule keeps the entered value as is, so a new integer setting gets
                ' no validation until a case is added here.
                Case Else
                    out_Val = in_Val
            End Select

            Return out_Val

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309025" & vbNewLine & ex.ToString)
            ' On an exception the validated value is 0, which the editors store as an ordinary
            ' value.
            Return 0

        End Try

    End Function

    ''' <summary>
    ''' Decimal validation table with two rules. For 400, anything below 1 becomes -1 so the cell is
    ''' cleared, and the cap is 100000: 0.5 becomes -1. For 41400, only zero or negative becomes -1
    ''' and the cap is 1000: 0.5 stays 0.5 and 1500 becomes 1000. Other IDs pass through and an
    ''' exception returns 0.
    ''' </summary>
    Private Function mod_settings_Check_DOUBLE(ByVal in_SettingsID As Integer, ByVal in_Val As Double) As Double

        Try

            Dim out_Val As Double = in_Val

            Select Case in_SettingsID

                Case 400 : If in_Val < 1 Then out_Val = -1 Else If in_Val > 100000 Then out_Val = 100000 Else out_Val = in_Val
                Case 41400 : If in_Val <= 0 Then out_Val = -1 Else If in_Val > 1000 Then out_Val = 1000 Else out_Val = in_Val

                Case Else
                    out_Val = in_Val
            End Select

            Return out_Val

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309026" & vbNewLine & ex.ToString)
            Return 0

        End Try

    End Function

    ''' <summary>
    ''' String normalisation keyed by setting ID. For 8601, "n" or "N" is stored as "N" and any
    ''' other text, including an empty string, becomes "P"; all other IDs return the text unchanged.
    ''' </summary>
    Private Function mod_settings_Check_STRING(ByVal in_SettingsID As Integer, ByVal in_Val As String) As String

        Try

            Dim out_Val As String

            Select Case in_SettingsID

                Case 8601 : If in_Val.ToUpper = "N" Then out_Val = "N" Else out_Val = "P"

                Case Else
                    out_Val = in_Val
            End Select

            Return out_Val

        Catch ex As Exception
            mod_log_ErrorFileWrite("24309026" & vbNewLine & ex.ToString)
            Return 0

        End Try

    End Function

    'SETTINGS GRID (from SETTINGS FORM)

    Public Function mod_settings_Get_GridValue_BOOLEAN_By_ID(ByRef inGrid As UltraGrid, ByVal in_ID As Integer) As Boolean

        ' Scans the grid rows in order for the first row whose Settings_ID equals in_ID. Returns
        ' True only when that row's value equals the str_DA marker written by the yes/no editor. A
        ' missing ID, another marker or an empty value all give False.
        Dim loop_Rows As Integer
        Dim max As Integer = inGrid.Rows.Count

        Dim cell_Settings_ID As Integer

        ' For an empty grid the loop body never runs and the function falls through to False.
        For loop_Rows = 0 To max - 1

            cell_Settings_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inGrid.Rows(loop_Rows).Cells("Settings_ID").Value)

            If cell_Settings_ID = in_ID Then
                If mod_convert_data_DB_To_APP_Get_TEXT(inGrid.Rows(loop_Rows).Cells("Settings_Value").Value) = str_DA Then Return True Else Return False
            End If

        Next

        Return False

    End Function

    ''' <summary>
    ''' Returns the first matching row's value converted to Integer, or 0 when no row has the ID. A
    ''' missing setting therefore cannot be told apart from a stored 0.
    ''' </summary>
    Public Function mod_settings_Get_GridValue_INTEGER_By_ID(ByRef inGrid As UltraGrid, ByVal in_ID As Integer) As Integer

        Dim loop_Rows As Integer
        Dim max As Integer = inGrid.Rows.Count

        Dim cell_Settings_ID As Integer
        Dim vReturn As Integer = 0

        For loop_Rows = 0 To max - 1

            cell_Settings_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inGrid.Rows(loop_Rows).Cells("Settings_ID").Value)

            If cell_Settings_ID = in_ID Then
                ' Exit For makes the first row with the ID win if the grid holds duplicate IDs;
                ' the other lookups behave the same way.
                vReturn = mod_convert_data_DB_To_APP_Get_INTEGER(inGrid.Rows(loop_Rows).Cells("Settings_Value").Value)
                Exit For
            End If

        Next

        Return vReturn

    End Function

    ''' <summary>
    ''' Same first-match scan as the integer lookup, returning 0.0 when the ID is absent.
    ''' </summary>
    Public Function mod_settings_Get_GridValue_DOUBLE_By_ID(ByRef inGrid As UltraGrid, ByVal in_ID As Integer) As Double

        Dim loop_Rows As Integer
        Dim max As Integer = inGrid.Rows.Count

        Dim cell_Settings_ID As Integer
        Dim vReturn As Double = 0.0

        For loop_Rows = 0 To max - 1

            cell_Settings_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inGrid.Rows(loop_Rows).Cells("Settings_ID").Value)

            If cell_Settings_ID = in_ID Then
                vReturn = mod_convert_data_DB_To_APP_Get_INTEGER(inGrid.Rows(loop_Rows).Cells("Settings_Value").Value)
                Exit For
            End If

        Next

        Return vReturn

    End Function

    ''' <summary>
    ''' Same first-match scan, returning the value as text and an empty string when the ID is absent
    ''' or the cell converts to empty.
    ''' </summary>
    Public Function mod_settings_Get_GridValue_TEXT_By_ID(ByRef inGrid As UltraGrid, ByVal in_ID As Integer) As String

        Dim loop_Rows As Integer
        Dim max As Integer = inGrid.Rows.Count

        Dim cell_Settings_ID As Integer
        Dim vReturn As String = ""

        For loop_Rows = 0 To max - 1

            cell_Settings_ID = mod_convert_data_DB_To_APP_Get_INTEGER(inGrid.Rows(loop_Rows).Cells("Settings_ID").Value)

            If cell_Settings_ID = in_ID Then
                vReturn = mod_convert_data_DB_To_APP_Get_TEXT(inGrid.Rows(loop_Rows).Cells("Settings_Value").Value)
                Exit For
            End If

        Next

        Return vReturn

    End Function

    'SETTINGS Values for GRID
    Public Function mod_settings_Get_Value_ForGrid_BOOLEAN(ByVal inVal As Boolean) As String

        ' Produces the same two markers that the yes/no editor writes and the boolean grid lookup
        ' compares against, so values round-trip through the grid.
        If inVal Then Return str_DA Else Return str_NE

    End Function

    Public Function mod_settings_Get_Value_ForGrid_DOUBLE(ByVal inVal As Double) As String

        ' Both 0 and the -1 "no value" marker display as an empty cell, matching how the editors
        ' clear -1. Other values use the editors' format: 2.5 becomes "2.50" and 1234 becomes
        ' "1,234.00".
        If inVal = 0 Or inVal = -1 Then Return "" Else Return inVal.ToString("####,##0.00")

    End Function

    Public Function mod_settings_Get_Value_ForGrid_INTEGER(ByVal inVal As Integer) As String

        ' As with decimals, 0 and -1 show as empty and any other value uses its plain string form,
        ' for example 42 becomes "42" and -23 becomes "-23".
        If inVal = 0 Or inVal = -1 Then Return "" Else Return inVal.ToString

    End Function


End Module
