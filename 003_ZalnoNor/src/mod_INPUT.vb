' Shows modal input dialogs for text, numbers and yes/no answers, picking the touch or the PC form
' from the licensed program type. Each function starts from a cancel marker ("#CANCELED#" for
' text, 105577 for numbers) and replaces it only when the dialog closes with OK. A program type
' that is neither PC nor TOUCH shows no dialog and returns the marker unchanged. Exceptions are
' caught, and the value held at that moment is returned. The numeric functions also raise negative
' results to zero when AllowNegative is False.
Imports System.Data.SqlClient

Module mod_INPUT
    Public str_SYS_KEYBOARD_CANCELED As String = "#CANCELED#"
    ''' <summary>
    ''' The numeric functions return this when no value was accepted; it is positive, so the
    ''' negative-to-zero clamp never changes it.
    ''' </summary>
    Public var_Enum_KEYBOARD_NR_CANCELED As Double = 105577

    ''' <summary>
    ''' InText_Length arrives as a string and goes through CInt, so a non-numeric length throws, is
    ''' caught, and the caller gets the cancel marker.
    ''' </summary>
    Public Function mod_Input_INSERT_TEXT(In_Text As String, InText_Length As String, In_Description As String) As String
        Dim InputValue As String = str_SYS_KEYBOARD_CANCELED

        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then

                Dim inputForm As New frm_Input_TEXT_Touch
                ' The touch form takes its data through SetData, while the PC form takes the same
                ' values through its constructor in a different order: description, length, text.
                inputForm.SetData(In_Text, CInt(InText_Length), In_Description)
                inputForm.ShowDialog()
                If inputForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    InputValue = inputForm.keyboard_string
                End If

            ElseIf varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Dim inputForm As New frm_Input_TEXT(In_Description, CInt(InText_Length), In_Text)
                inputForm.ShowDialog()
                If inputForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    InputValue = inputForm.newValue
                End If
            End If

            Return InputValue
        Catch ex As Exception
            Return InputValue
        End Try
    End Function

    ''' <summary>
    ''' On the PC path AllowNegative is not passed to the form, so the clamp further down is the
    ''' only thing that stops a negative result there.
    ''' </summary>
    Public Function mod_Input_INSERT_DOUBLE(In_Value As Double, In_Description As String, AllowNegative As Boolean) As Double
        Dim InputValue As Double = var_Enum_KEYBOARD_NR_CANCELED

        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Dim inputForm As New frm_Input_NUMBER(In_Description, In_Value, Enum_InsertNumber.NR_DOUBLE)
                inputForm.ShowDialog()
                If inputForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    InputValue = inputForm.newValue
                End If
            ElseIf varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                Dim inputForm As New frm_Input_NUMBER_Touch
                inputForm.SetData(In_Value, In_Description, AllowNegative)
                inputForm.ShowDialog()
                If inputForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    InputValue = inputForm.keyboard_Value
                End If
            End If

            ' Example: an accepted -3.5 becomes 0 when negatives are not allowed, while a cancel
            ' (105577) passes through unchanged.
            If AllowNegative = False Then
                If InputValue < 0 Then InputValue = 0
            End If

            Return InputValue
        Catch ex As Exception
            Return InputValue
        End Try
    End Function

    ''' <summary>
    ''' Differs from the double version only in passing NR_INTEGER to the PC form; the touch path is
    ''' the same, and the result is still returned as a Double.
    ''' </summary>
    Public Function mod_Input_INSERT_INTEGER(In_Value As Double, In_Description As String, AllowNegative As Boolean) As Double
        Dim InputValue As Double = var_Enum_KEYBOARD_NR_CANCELED

        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Dim inputForm As New frm_Input_NUMBER(In_Description, In_Value, Enum_InsertNumber.NR_INTEGER)
                inputForm.ShowDialog()
                If inputForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    InputValue = inputForm.newValue
                End If
            ElseIf varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                Dim inputForm As New frm_Input_NUMBER_Touch
                inputForm.SetData(In_Value, In_Description, AllowNegative)
                inputForm.ShowDialog()
                If inputForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    InputValue = inputForm.keyboard_Value
                End If
            End If

            If AllowNegative = False Then
                If InputValue < 0 Then InputValue = 0
            End If

            Return InputValue
        Catch ex As Exception
            Return InputValue
        End Try
    End Function

    ''' <summary>
    ''' Same flow as the integer input, but the entry box shows asterisks instead of the typed
    ''' digits.
    ''' </summary>
    Public Function mod_Input_INSERT_INTEGER_WITH_PASSWORD_CHARS(In_Value As Double, In_Description As String, AllowNegative As Boolean) As Double
        Dim InputValue As Double = var_Enum_KEYBOARD_NR_CANCELED

        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Dim inputForm As New frm_Input_NUMBER(In_Description, In_Value, Enum_InsertNumber.NR_INTEGER)
                ' The mask is set before ShowDialog so that no digit is shown in clear text at any
                ' point.
                inputForm.txt_value.PasswordChar = "*"c
                inputForm.ShowDialog()
                If inputForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    InputValue = inputForm.newValue
                End If
            ElseIf varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                Dim inputForm As New frm_Input_NUMBER_Touch
                inputForm.text_keyboard.PasswordChar = "*"c
                inputForm.SetData(In_Value, In_Description, AllowNegative)
                inputForm.ShowDialog()
                If inputForm.DialogResult = Windows.Forms.DialogResult.OK Then
                    InputValue = inputForm.keyboard_Value
                End If
            End If

            If AllowNegative = False Then
                If InputValue < 0 Then InputValue = 0
            End If

            Return InputValue
        Catch ex As Exception
            Return InputValue
        End Try
    End Function

    ''' <summary>
    ''' Any dialog result other than Yes, including closing the dialog, gives str_N; the cancel
    ''' marker comes back only if an exception is thrown. The same form is used for both program
    ''' types.
    ''' </summary>
    Public Function mod_Input_INSERT_BOOLEAN(In_Description As String) As String
        Dim InputValue As String = str_SYS_KEYBOARD_CANCELED

        Try
            Dim inputFrm As New frm_Input_DA_NE(In_Description, True)
            inputFrm.ShowDialog()
            Select Case inputFrm.DialogResult
                Case Windows.Forms.DialogResult.Yes
                    InputValue = str_D
                Case Else
                    InputValue = str_N
            End Select
            Return InputValue
        Catch ex As Exception
            Return InputValue
        End Try
    End Function


End Module
