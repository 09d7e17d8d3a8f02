'=====================================================================================================
' The receipt checks of the main menu (UUID and fiscalization type, each to check or to change). It
' walks every receipt header of the current database with a progress bar and writes one line per
' faulty receipt into the main window's log (Frm_Parent).
'   WorkIndex 1 - UUID: a receipt fiscalized the first way (rz_fis_type 1) needs a UUID in GUID form
'                 that no other receipt has.
'   WorkIndex 2 - fiscalization type: rz_fis_type must be what the payment's main category and the
'                 company give, by the rule the receipt generator applies (FiskTypeFor).
'   Argument1 1 - check: each faulty receipt counts in ErrorNr.
'   Argument1 2 - change: each faulty receipt is set right (a new UUID, the rule's type); ErrorNr
'                 counts the receipts that could not be changed.
'=====================================================================================================
Public Class Frm_Wait_With_Progress_DebugMessage
    Inherits System.Windows.Forms.Form

    Public Frm_Parent As frm_pub_M_A_I_N
    Public Argument1 As Integer
    Public WorkIndex As Integer
    Public ErrorNr As Integer = 0

    Private lbl_progress As New Label
    Private ProgressBarMain As New ProgressBar

    Public Sub New()
        Me.Size = New Size(520, 130)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.Text = "Provjera računa"
        lbl_progress.SetBounds(12, 12, 480, 20)
        ProgressBarMain.SetBounds(12, 40, 480, 25)
        Me.Controls.Add(lbl_progress)
        Me.Controls.Add(ProgressBarMain)
    End Sub

    Private Sub Frm_Wait_With_Progress_DebugMessage_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            Dim db_worker As New cls_db(var_Pub_DB_Settings)
            Dim Racuni As DataTable = db_worker.DBase_Get_RACUNI_ZAGLAVLJE()
            ProgressBarMain.Maximum = Math.Max(1, Racuni.Rows.Count)
            Dim UUIDs As New HashSet(Of String)
            For i As Integer = 0 To Racuni.Rows.Count - 1
                Dim row As DataRow = Racuni.Rows(i)
                Dim RacunID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(row("rz_id_pk")))
                Dim Broj As String = mod_convert_data_DB_To_APP_Get_TEXT(row("rz_broj_full"))
                Dim FiskType As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(row("rz_fis_type")))
                lbl_progress.Text = "Račun " & Broj & "   " & (i + 1) & "/" & Racuni.Rows.Count
                ProgressBarMain.Value = i + 1
                Try
                    If WorkIndex = 1 Then
                        If FiskType = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                            Dim UUID As String = mod_convert_data_DB_To_APP_Get_TEXT(row("rz_fis_uuid")).Trim
                            Dim g As Guid
                            Dim Fault As String = ""
                            If UUID = "" Then
                                Fault = "nema UUID"
                            ElseIf Not Guid.TryParse(UUID, g) Then
                                Fault = "neispravan UUID " & UUID
                            ElseIf Not UUIDs.Add(UUID.ToLower) Then
                                Fault = "UUID " & UUID & " već ima drugi račun"
                            End If
                            If Fault <> "" Then ReportFault(db_worker, RacunID, Broj, Fault, Guid.NewGuid.ToString, -1)
                        End If
                    ElseIf WorkIndex = 2 Then
                        Dim Expected As Integer = FiskTypeFor(mod_convert_data_DB_To_APP_Get_INTEGER(row("rz_placanje_id_fk")), _
                                                              mod_convert_data_DB_To_APP_Get_INTEGER(row("rz_tvrtka_id_fk")))
                        If FiskType <> Expected Then
                            ReportFault(db_worker, RacunID, Broj, "tip fiskalizacije " & FiskType & ", treba " & Expected, "", Expected)
                        End If
                    End If
                Catch ex As Exception
                    ErrorNr += 1
                    Frm_Parent.InsertLogMessage("Račun " & Broj & ": " & ex.Message)
                End Try
                If i Mod 20 = 0 Then System.Windows.Forms.Application.DoEvents()
            Next
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ErrorNr += 1
            Frm_Parent.InsertLogMessage(ex.Message)
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End Try
    End Sub

    ''' <summary>
    ''' Logs a faulty receipt; in check mode it counts, in change mode the receipt gets the new UUID
    ''' (new_UUID not empty) or the new fiscalization type.
    ''' </summary>
    Private Sub ReportFault(ByVal db_worker As cls_db, ByVal RacunID As Integer, ByVal Broj As String, ByVal Fault As String, ByVal new_UUID As String, ByVal new_FiskType As Integer)
        If Argument1 = 2 Then
            If new_UUID <> "" Then
                db_worker.DBase_Set_RACUNI_ZAGLAVLJE_GUUID(RacunID, new_UUID)
                Frm_Parent.InsertLogMessage("Račun " & Broj & ": " & Fault & " - novi UUID " & new_UUID)
            Else
                db_worker.DBase_Set_RACUNI_ZAGLAVLJE_FISK_TYPE(RacunID, new_FiskType)
                Frm_Parent.InsertLogMessage("Račun " & Broj & ": " & Fault & " - izmijenjeno")
            End If
        Else
            ErrorNr += 1
            Frm_Parent.InsertLogMessage("Račun " & Broj & ": " & Fault)
        End If
    End Sub

    ''' <summary>
    ''' The fiscalization type a receipt must have: by the main category of its payment (cash, card,
    ''' coupon and combined payment the first way; transaction account the second way for a company
    ''' with an OIB, none for a company without one, the first way without a company; any other
    ''' category none).
    ''' </summary>
    Public Shared Function FiskTypeFor(ByVal Placanje_ID As Integer, ByVal Tvrtka_ID As Integer) As Integer
        Dim Kategorija As Integer = -1
        For Each r As DataRow In Current_MAIN_object.DataTable_Placanje.Rows
            If mod_convert_data_DB_To_APP_Get_INTEGER(r("np_id_pk")) = Placanje_ID Then
                Kategorija = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(r("np_category_fk")))
                Exit For
            End If
        Next
        Select Case Kategorija
            Case 1, 2, 5, 7
                Return Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1
            Case 3
                If Tvrtka_ID = -1 Then Return Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1
                For Each r As DataRow In Current_MAIN_object.DataTable_Tvrtke.Rows
                    If mod_convert_data_DB_To_APP_Get_INTEGER(r("tv_id_pk")) = Tvrtka_ID Then
                        If mod_convert_data_DB_To_APP_Get_TEXT(r("tv_oib")) <> "" Then Return Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_2
                        Exit For
                    End If
                Next
                Return Enum_TIP_FISKALIZACIJE.BEZ_FISKALIZACIJE
            Case Else
                Return Enum_TIP_FISKALIZACIJE.BEZ_FISKALIZACIJE
        End Select
    End Function

End Class
