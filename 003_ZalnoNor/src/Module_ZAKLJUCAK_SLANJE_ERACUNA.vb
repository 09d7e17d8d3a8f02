' Sends a closed receipt as an e-receipt through the intermediary chosen in configuration. The
' provider index is checked three times in order: first to refuse when none is set, then to pick
' that provider's validation, and last to choose the wait form that performs the send. Between
' these steps, the default business process is stamped onto the receipt and an optional
' attachments dialog may replace it. The user must confirm before anything is sent. An empty
' Fisk2_ERROR after the send means success and leads to the database update; any other value is
' shown as an error.
Imports LorviLor.Intr

Public Module Module_ZAKLJUCAK_SLANJE_ERACUNA

    ''' <summary>
    ''' Values match the configured v_ERacun_Provider_Index; zero means no intermediary.
    ''' </summary>
    Enum Enum_ERACUN_PROVIDERI
        BEZ_PROVIDERA = 0
        E_POSLOVANJE = 1
        MER = 2
    End Enum

    Public Sub ZAKLJUCAK_RACUNA_SALJI_E_RACUN(ByVal inObj As cls_main_RACUN)

        ' Unknown indexes are rejected the same way as BEZ_PROVIDERA, so the later Selects only
        ' meet the two known providers.
        Select Case mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index

            Case Enum_ERACUN_PROVIDERI.BEZ_PROVIDERA

                Dim MsgWarn = New frm_Pub_MESSAGEBOX("Slanje ERačuna nije dozvoljeno! Nije definiran ERačun posrednik!", Enum_MessageBox.MSG_ERROR)
                MsgWarn.ShowDialog()
                Return

            Case Enum_ERACUN_PROVIDERI.E_POSLOVANJE

            Case Enum_ERACUN_PROVIDERI.MER

            Case Else
                Dim MsgWarn = New frm_Pub_MESSAGEBOX("Slanje ERačuna nije dozvoljeno! Nije definiran ERačun posrednik!", Enum_MessageBox.MSG_ERROR)
                MsgWarn.ShowDialog()
                Return
        End Select


        Dim m_ValidMess As String = ""

        ' Each provider check returns an empty string for a valid receipt, or otherwise the reason
        ' it cannot be sent.
        Select Case mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index

            Case Enum_ERACUN_PROVIDERI.E_POSLOVANJE
                m_ValidMess = mod_ERACUN_EPOSLOVANJE_OLD.mod_e_racun_EPoslovanje_RACUN_UGO_VALID_FOR_ERACUN(inObj)
            Case Enum_ERACUN_PROVIDERI.MER
                m_ValidMess = mod_ERACUN_MOJ_E_RACUN.mod_eracun_Is_Racun_UGO_Valid_For_Eracun(inObj)

        End Select

        If m_ValidMess <> "" Then

            Dim MsgWarn = New frm_Pub_MESSAGEBOX("Slanje ERačuna nije dozvoljeno!" & vbNewLine & m_ValidMess, Enum_MessageBox.MSG_ERROR)
            MsgWarn.ShowDialog()
            Exit Sub

        End If

        ' Set before the attachments dialog, so that form starts from the configured default
        ' process.
        inObj.Fisk2_POSLOVNI_PROCES = varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE.var_CONFIG_ERacun_POSLOVNI_PROCES_DEFAULT

        If varConfig_EXT_SUSTAVI_ERACUN_POSTAVKE.var_CONFIG_ERacun_PRIKAZ_OPCIJA Then

            Dim m_frm As New Frm_ERacun_Attachments
            m_frm.setData(inObj)
            m_frm.ShowDialog()
            ' Cancelling stops the send; on OK, the form's CurRacun replaces the receipt for the
            ' rest of the method.
            If m_frm.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
            inObj = m_frm.CurRacun

        End If


        Dim MsgQuestion = New frm_Pub_MESSAGEBOX("Slanje E-Računa?", Enum_MessageBox.MSG_QUESTION)
        MsgQuestion.ShowDialog()

        If MsgQuestion.DialogResult = Windows.Forms.DialogResult.OK Then

            Select Case mod_CONFIGURATION.varConfig_EXT_SUSTAVI_ERACUN_POSREDNIK.v_ERacun_Provider_Index

                Case Enum_ERACUN_PROVIDERI.E_POSLOVANJE

                    ' The wait form performs the send and reports through DialogResult. OK puts
                    ' the updated receipt in ResObj, Abort carries its error text, and any other
                    ' result records a generic error.
                    Dim m_bw_frmWait As New Frm_Eracun_Eposlovanje_WAIT(mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.EPOSLOVANJE_SLANJE_RACUNA)
                    m_bw_frmWait.ArgumentObj_1 = inObj

                    m_bw_frmWait.ShowDialog()

                    If m_bw_frmWait.DialogResult = DialogResult.OK Then
                        inObj = CType(m_bw_frmWait.ResObj, cls_main_RACUN)
                    ElseIf m_bw_frmWait.DialogResult = DialogResult.Abort Then
                        inObj.Fisk2_ERROR = m_bw_frmWait.m_bw_ErrMess
                    Else
                        inObj.Fisk2_ERROR = "NEPOZNATA GREŠKA!!!"
                    End If

                Case Enum_ERACUN_PROVIDERI.MER

                    ' Same handling as the other provider; only the wait mode differs.
                    Dim m_bw_frmWait As New Frm_Eracun_Eposlovanje_WAIT(mod_eracun_eposlovanje_1.Enum_E_RACUN_WAIT_Wait.MER_SLANJE_RACUNA)
                    m_bw_frmWait.ArgumentObj_1 = inObj

                    m_bw_frmWait.ShowDialog()

                    If m_bw_frmWait.DialogResult = DialogResult.OK Then
                        inObj = CType(m_bw_frmWait.ResObj, cls_main_RACUN)
                    ElseIf m_bw_frmWait.DialogResult = DialogResult.Abort Then
                        inObj.Fisk2_ERROR = m_bw_frmWait.m_bw_ErrMess
                    Else
                        inObj.Fisk2_ERROR = "NEPOZNATA GREŠKA!!!"
                    End If

                Case Else
                    Exit Sub
            End Select

        Else
            Exit Sub
        End If


        ' Only an empty error counts as success, and the receipt returned by the update replaces
        ' the local one.
        If inObj.Fisk2_ERROR = "" Then

            inObj = var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKAL_2(inObj)

            Dim MsgWarn As New frm_Pub_MESSAGEBOX("E-Račun je uspješno poslan.", Enum_MessageBox.MSG_INFO)
            MsgWarn.ShowDialog()

        Else

            ' Processes pending window messages before the error box is shown.
            Application.DoEvents()
            Dim MsgWarn As New frm_Pub_MESSAGEBOX("Greška u slanju E-Računa!" & vbNewLine & inObj.Fisk2_ERROR, Enum_MessageBox.MSG_ERROR)
            MsgWarn.ShowDialog()

        End If

    End Sub

End Module
