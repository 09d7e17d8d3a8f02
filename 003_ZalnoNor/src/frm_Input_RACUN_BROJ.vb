''' <summary>
''' Bill number search dialog of the bill lists (StartOption_PRETRAGA): the user types the number of the
''' bill, short (rz_broj) or full (rz_broj_full); after OK the callers read SelBillNumberText and look
''' for it in their grid. Written from its callers as the text dialog it is: the PC text dialog
''' (frm_Input_TEXT), or the touch keyboard (frm_Input_TEXT_Touch) where the program type is TOUCH,
''' as mod_INPUT picks them.
''' </summary>
Public Class frm_Input_RACUN_BROJ
    Inherits frm_Input_TEXT

    ''' <summary>The number typed, trimmed; "" when nothing was typed.</summary>
    Public SelBillNumberText As String = ""

    Public Sub New()
        MyBase.New(str_GridHeader_BROJ_RACUNA, 30, "")
    End Sub

    Public Shadows Function ShowDialog() As DialogResult
        Try
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.TOUCH Then
                Dim touchForm As New frm_Input_TEXT_Touch
                touchForm.SetData("", 30, str_GridHeader_BROJ_RACUNA)
                Me.DialogResult = touchForm.ShowDialog()
                If Me.DialogResult = Windows.Forms.DialogResult.OK Then SelBillNumberText = touchForm.keyboard_string.Trim
            Else
                MyBase.ShowDialog()
                If Me.DialogResult = Windows.Forms.DialogResult.OK Then SelBillNumberText = Me.newValue.Trim
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("901060001" & vbNewLine & ex.ToString)
        End Try
        Return Me.DialogResult
    End Function

End Class
