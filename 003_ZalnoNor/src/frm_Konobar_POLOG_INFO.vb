''' <summary>
''' Shows a modal dialog with the Nadnevak and Iznos values of one cls_ser_DNEVNI_POLOG_Item, or a
''' notice when no item is given. The constructor clears the value labels, applies the skin through
''' Display_GUI and then sets the caption texts. The caller must then call SetData, which fills the
''' labels and restyles the descriptions. The Escape key, the Enter key and the OK button all close
''' the dialog with DialogResult.OK. Each member catches its own exceptions and logs them under its
''' own numeric code, from 7720900 to 7720905.
''' </summary>
Public Class frm_Konobar_POLOG_INFO

    Dim CurObj As cls_ser_DNEVNI_POLOG_Item

    Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            lbl_description_1.Text = ""
            lbl_description_2.Text = ""
            lbl_nadnevak.Text = ""
            lbl_polog.Text = ""

            ' Display_GUI gives both description labels the static style here, and SetData later
            ' overrides that style depending on whether an item is present.
            Display_GUI()

            SetAllStaticStrings()

        Catch ex As Exception
            ' The code in front of the exception text tells which member failed, because every
            ' member of the form uses a different number.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7720900" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub frm_Konobar_Polog_Info_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            ' Escape and Enter both return OK, so the caller cannot tell a cancel apart from a
            ' confirmation, and setting DialogResult closes a dialog shown modally.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.OK

            ElseIf e.KeyCode = Keys.Enter Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7720901" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_Konobar_Polog_Info_LblStat_1

            lbl_stat1.Text = str_Konobar_Polog_Info_LblStat_1
            lbl_stat2.Text = str_Konobar_Polog_Info_LblStat_2
            lbl_stat3.Text = str_Konobar_Polog_Info_LblStat_3
            lab_F_options.Text = str_Konobar_Polog_Info_Foptions
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7720902" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(ByVal InObj As cls_ser_DNEVNI_POLOG_Item)
        Try

            ' The item is kept in CurObj, but no other member of this class reads it.
            CurObj = InObj

            If CurObj IsNot Nothing Then
                'PRISUTAN POLOG

                lbl_nadnevak.Text = CurObj.Nadnevak.ToString("dd.MM.yyyy")
                ' Iznos 1234.5 becomes "1,234.50" under a culture that groups with commas, and
                ' zero still shows as "0.00" because of the trailing zeros in the format.
                lbl_polog.Text = CurObj.Iznos.ToString("####,##0.00")

                lbl_description_1.Text = str_Konobar_Polog_Info_Lbl_Desc_1_POLOG_PRISUTAN
                lbl_description_2.Text = str_Konobar_Polog_Info_Lbl_Desc_2_POLOG_PRISUTAN

                SET_GUI_FORMS_LABEL_OK(lbl_description_1)
                SET_GUI_FORMS_LABEL_STATIC(lbl_description_2)

            Else
                'POLOG NIJE PRISUTAN

                lbl_nadnevak.Text = ""
                lbl_polog.Text = ""

                ' With no item, the value labels and the lbl_stat2 and lbl_stat3 captions are
                ' hidden, and nothing in this class makes them visible again.
                lbl_nadnevak.Visible = False
                lbl_polog.Visible = False

                lbl_stat2.Visible = False
                lbl_stat3.Visible = False

                lbl_description_1.Text = str_Konobar_Polog_Info_Lbl_Desc_1_POLOG_NIJE_PRISUTAN
                lbl_description_2.Text = str_Konobar_Polog_Info_Lbl_Desc_2_POLOG_NIJE_PRISUTAN

                ' Both descriptions get the error style here, while an item present styles only
                ' the first description as OK.
                SET_GUI_FORMS_LABEL_ERROR(lbl_description_1)
                SET_GUI_FORMS_LABEL_ERROR(lbl_description_2)

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7720903" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click

        Try

            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7720904" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat2)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat3)

            SET_GUI_FORMS_LABEL_MAIN(lbl_nadnevak)
            SET_GUI_FORMS_LABEL_MAIN(lbl_polog)

            SET_GUI_FORMS_LABEL_STATIC(lbl_description_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_description_2)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)

            '*****************************************************************************************************

            '------------------------------------------------POS----------------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                UltraButton_OK.Visible = False
                lab_F_options.Visible = True

            Else
                UltraButton_OK.Visible = True
                lab_F_options.Visible = False

            End If

            '*****************************************************************************************************

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7720905" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
