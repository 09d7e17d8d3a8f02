''' <summary>
''' Holds one scheduled task read from a text file: where it came from, its header values and script
''' body, and whether it passed validation. Is_task_OK decides validity from the type and script
''' alone.
''' </summary>
Public Class cls_ser_TASK_Item

    Public ID As Integer = -1

    Public main_full_file_name As String = ""
    Public main_full_file_path As String = ""
    Public main_full_txt_body As String = ""

    Public v_Name As String = ""
    Public v_Type As String = ""
    Public v_Planned_Time As Date = Nothing
    Public v_Execution_Time As Date = Nothing
    Public v_Finished As Boolean = False
    Public v_SQL_script As String = ""

    Public p_Task_OK As Boolean = False
    Public p_Task_Error As String = ""

    Public Function Is_task_OK() As Boolean
        ' Both values are compared upper-cased, so "sql skripta" also passes. The fiscalization
        ' script must match one of the two settings exactly, including the single spaces around
        ' the equals sign.
        If (Me.v_Type.ToUpper = "SQL SKRIPTA") Then
            If (Me.v_SQL_script <> "") Then
                Return True
            End If

            Return False
        End If

        If (Me.v_Type.ToUpper = "POSTAVKE FISKALIZACIJE") Then
            If (Me.v_SQL_script.ToUpper = "U_SUSTAV_PDV_A = TRUE") Then
                Return True
            End If

            If (Me.v_SQL_script.ToUpper = "U_SUSTAV_PDV_A = FALSE") Then
                Return True
            End If

            Return False
        End If

        Return False

    End Function


End Class
