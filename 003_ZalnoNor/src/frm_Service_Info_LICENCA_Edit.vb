''' <summary>
''' A dialog for editing licence options: the program version plus four yes/no features. The caller
''' fills the labels with Set_LICENCE_Values, and the paired buttons then rewrite those labels. Only
''' the label texts hold the user's choices while the dialog is open. OK runs UpdateEnteredValues to
''' turn the labels into the public fields, then closes the dialog. Cancel closes it without
''' touching the fields.
''' </summary>
Public Class frm_Service_Info_LICENCA_Edit

    'property variables
    Public v_PROGRAM_TYPE As Integer
    ''' <summary>
    ''' Only UpdateEnteredValues writes these fields and v_PROGRAM_TYPE, so until OK is pressed they
    ''' keep their defaults or earlier values.
    ''' </summary>
    Public v_Use_Stolovi As Boolean
    Public v_USE_NARUDZBA As Boolean
    Public v_USE_SKLADISTE As Boolean
    Public v_USE_ANDROID As Boolean

    ''' <summary>
    ''' One handler serves all twelve buttons and chooses a case by the control's Name. A button
    ''' renamed in the designer still fires this handler but matches no case, so it does nothing.
    ''' </summary>
    Private Sub Buttons_ALL_Click(sender As Object, e As EventArgs) Handles btn_version_PC.Click _
                                                                            , btn_version_TOUCH.Click _
                                                                            , btn_stolovi_DA.Click _
                                                                            , btn_stolovi_NE.Click _
                                                                            , btn_narudzba_DA.Click _
                                                                            , btn_narudzba_NE.Click _
                                                                            , btn_skladiste_DA.Click _
                                                                            , btn_skladiste_NE.Click _
                                                                            , btn_android_DA.Click _
                                                                            , btn_android_NE.Click _
                                                                            , UltraButton_Cancel.Click _
                                                                            , UltraButton_OK.Click

        Try

            'casting sendera
            Dim senderBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case senderBtn.Name
                Case "btn_version_PC"

                    ' This literal is compared in UpdateEnteredValues, so it must match "PC" there
                    ' and in Set_LICENCE_Values exactly.
                    lbl_version.Text = "PC"

                Case "btn_version_TOUCH"

                    lbl_version.Text = "Touch"

                Case "btn_stolovi_DA"

                    lbl_stolovi.Text = str_DA

                Case "btn_stolovi_NE"

                    lbl_stolovi.Text = str_NE

                Case "btn_narudzba_DA"

                    lbl_narudzba.Text = str_DA

                Case "btn_narudzba_NE"

                    lbl_narudzba.Text = str_NE

                Case "btn_skladiste_DA"

                    lbl_skladiste.Text = str_DA

                Case "btn_skladiste_NE"

                    lbl_skladiste.Text = str_NE

                Case "btn_android_DA"

                    lbl_android.Text = str_DA

                Case "btn_android_NE"

                    lbl_android.Text = str_NE

                Case "UltraButton_Cancel"

                    'closing the form
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case "UltraButton_OK"

                    'odredi nove vrijednosti
                    UpdateEnteredValues()

                    'closing the form
                    Me.DialogResult = Windows.Forms.DialogResult.OK

            End Select

        Catch ex As Exception
            ' The error is logged and not rethrown, so the form stays open and its result is
            ' unchanged.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32090015" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Call this before the form is shown. Otherwise the labels keep their designer text, and OK
    ''' turns that text into the fields.
    ''' </summary>
    Public Sub Set_LICENCE_Values(inObj As cls_settings_licence)

        Try

            'VERSION
            If inObj.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                lbl_version.Text = "PC"
            Else
                lbl_version.Text = "Touch"
            End If

            'use tables
            If inObj.var_PROGRAM_USE_TABLES Then
                lbl_stolovi.Text = str_DA
            Else
                lbl_stolovi.Text = str_NE
            End If

            'use narudzba
            If inObj.var_PROGRAM_USE_NARUDZBA Then
                lbl_narudzba.Text = str_DA
            Else
                lbl_narudzba.Text = str_NE
            End If

            'use skladiste
            If inObj.var_PROGRAM_USE_SKLADISTE Then
                lbl_skladiste.Text = str_DA
            Else
                lbl_skladiste.Text = str_NE
            End If

            'use android
            If inObj.var_PROGRAM_USE_ANDROID_SERVER Then
                lbl_android.Text = str_DA
            Else
                lbl_android.Text = str_NE
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32090016" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Public Sub UpdateEnteredValues()

        Try
            'get version value
            If lbl_version.Text = "PC" Then
                v_PROGRAM_TYPE = 1
            Else
                v_PROGRAM_TYPE = 2
            End If

            'get tables value
            If lbl_stolovi.Text = str_DA Then
                v_Use_Stolovi = True
            Else
                v_Use_Stolovi = False
            End If

            'get narudzba value
            If lbl_narudzba.Text = str_DA Then
                v_USE_NARUDZBA = True
            Else
                v_USE_NARUDZBA = False
            End If

            'get skladiste value
            If lbl_skladiste.Text = str_DA Then
                v_USE_SKLADISTE = True
            Else
                v_USE_SKLADISTE = False
            End If

            'get android value
            If lbl_android.Text = str_DA Then
                v_USE_ANDROID = True
            Else
                v_USE_ANDROID = False
            End If

        Catch ex As Exception
            ' If this fails partway, the earlier fields are already updated and the later ones are
            ' not. Because the error is caught here, the OK case still sets DialogResult to OK.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32090017" & vbNewLine & ex.ToString)
        End Try

    End Sub

End Class
