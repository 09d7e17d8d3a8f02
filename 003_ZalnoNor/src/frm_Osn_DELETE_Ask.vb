Public Class frm_Osn_DELETE_Ask
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' This holds the record kind passed to DisplayData, and only DisplayData sets it.
    ''' </summary>
    Dim enum_CurFormDataDeleteAsk As Enum_Form_Data_DeleteAsk

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings both touch
    ''' the controls it creates. Any exception is logged and not rethrown, so the caller still
    ''' receives a form.
    ''' </summary>
    Sub New()

        Try
            ' Install the Initialise method
            ' This allows the main code in this file to follow the win form designer.
            Call InitializeComponent()


            ' Styling runs before the texts are set, and SetAllStaticStrings then clears the
            ' designer placeholder texts.
            Call Display_GUI()

            ' set all the prespective strings
            call SetAllStaticStrings


        Catch ex As Exception
            ' Each handler logs a distinct numeric code so that a log entry can be traced back to
            ' the method it came from. Keep new codes unique.
            Call mod_log_ErrorFileWrite("70940200" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' This receives keys before the focused control because KeyPreview is set in the designer. It
    ''' handles Escape and Enter on every program type, including when the touch buttons are shown.
    ''' </summary>
    Private Sub Frm_Delete_Ask_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            'exit
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                ' Setting DialogResult closes the form when it was opened with ShowDialog, and the
                ' caller reads this value.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If

            'enter
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Sub
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("70940201" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This replaces the designer "x" placeholders with the shared strings and blanks every label
    ''' that DisplayData fills, so nothing from the designer reaches the user.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            ' The window caption and the headline use the same string.
            Me.Text = str_FrmDeleteAsk_LblMain
            lbl_main.Text = str_FrmDeleteAsk_LblMain
            lbl_stat_ask.Text = str_FrmDeleteAsk_ASK
            lab_opt_F.Text = str_FrmDeleteAsk_Foption


            lbl_description.Text = ""
            lbl_description_2.Text = ""

            lbl_count_stat_1.Text = ""
            lbl_count_stat_2.Text = ""
            lbl_count_stat_3.Text = ""

            lbl_count_1.Text = ""
            lbl_count_2.Text = ""
            lbl_count_3.Text = ""

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("70940202" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Fills the dialog for one record kind. Call it after construction and before ShowDialog,
    ''' because the constructor leaves every description and count label empty. The table indices
    ''' differ per kind, so Result_DSet must have the layout the caller's query for that kind
    ''' produces. A missing table or a Nothing dataset throws, which is logged and swallowed,
    ''' leaving the labels half filled. An enum value with no Case sets only the item name.
    ''' </summary>
    Public Sub DisplayData(ByVal in_ItemName As String, ByVal in_ItemIndex As Enum_Form_Data_DeleteAsk, ByVal Result_DSet As DataSet)
        Try

            enum_CurFormDataDeleteAsk = in_ItemIndex

            lbl_item_name.Text = in_ItemName

            Select Case enum_CurFormDataDeleteAsk

                    '------------------------------------------------------------------------------------------------------
                Case Enum_Form_Data_DeleteAsk.MJESTA_IZDAVANJA


                    lbl_item_description.Text = str_PT_LOK_ISPORUKE


                    'The record "x" selected for deletion is linked to the main program functionality. Deleting
                    'the record x is not advised. If you continue, the record will be deleted and this system's
                    'functionality may change..
                    lbl_description.Text = str_FrmDeleteAsk_Desc_MJESTA_IZDAVANJA

                    'Do you wish to continue?
                    lbl_description_2.Text = str_FrmDeleteAsk_Continue_MJESTA_IZDAVANJA


                    lbl_count_stat_1.Text = str_FrmDeleteAsk_MJ_IZDAVANJA_Cntr_ARTIKLI
                    ' Rows 2 and 3 are cleared in every single-count case so that counts from an
                    ' earlier ARTIKLI call do not remain if the form is reused.
                    lbl_count_stat_2.Text = ""
                    lbl_count_stat_3.Text = ""


                    ' The count is the number of rows in table 0 and is converted implicitly to
                    ' text. An empty table shows "0".
                    lbl_count_1.Text = Result_DSet.Tables(0).Rows.Count
                    lbl_count_2.Text = ""
                    lbl_count_3.Text = ""

                    '------------------------------------------------------------------------------------------------------
                Case Enum_Form_Data_DeleteAsk.GRUPE_ARTIKALA

                    lbl_item_description.Text = str_PT_GRUPA_ARTIKALA

                    'The record "x" selected for deletion is linked to the main program functionality. Deleting
                    'the record x is not advised. If you continue, the record will be deleted and this system's
                    'functionality may change..
                    lbl_description.Text = str_FrmDeleteAsk_Desc_GRUPE_ARTIKALA

                    'Do you wish to continue?
                    lbl_description_2.Text = str_FrmDeleteAsk_Continue_GRUPE_ARTIKALA


                    lbl_count_stat_1.Text = str_FrmDeleteAsk_GRUPE_ARTIKALA_Cntr_ARTIKLI
                    lbl_count_stat_2.Text = ""
                    lbl_count_stat_3.Text = ""


                    lbl_count_1.Text = Result_DSet.Tables(0).Rows.Count
                    lbl_count_2.Text = ""
                    lbl_count_3.Text = ""


                    '------------------------------------------------------------------------------------------------------
                Case Enum_Form_Data_DeleteAsk.GRUPE_SIROVINA


                    lbl_item_description.Text = str_PT_GRUPA_SIROVINA

                    'The record "x" selected for deletion is linked to the main program functionality. Deleting
                    'the record x is not advised. If you continue, the record will be deleted and this system's
                    'functionality may change..
                    lbl_description.Text = str_FrmDeleteAsk_Desc_GRUPE_SIROVINA

                    'Do you wish to continue?
                    lbl_description_2.Text = str_FrmDeleteAsk_Continue_GRUPE_SIROVINA


                    lbl_count_stat_1.Text = str_FrmDeleteAsk_GRUPE_SIROVINA_Cntr_SIROVINE
                    lbl_count_stat_2.Text = ""
                    lbl_count_stat_3.Text = ""


                    lbl_count_1.Text = Result_DSet.Tables(0).Rows.Count
                    lbl_count_2.Text = ""
                    lbl_count_3.Text = ""

                    '------------------------------------------------------------------------------------------------------
                Case Enum_Form_Data_DeleteAsk.TERASE


                    lbl_item_description.Text = str_PT_NAZIV_TERASE

                    'The record "x" selected for deletion is linked to the main program functionality. Deleting
                    'the record x is not advised. If you continue, the record will be deleted and this system's
                    'functionality may change..
                    lbl_description.Text = str_FrmDeleteAsk_Desc_TERASE

                    'Do you wish to continue?
                    lbl_description_2.Text = str_FrmDeleteAsk_Continue_TERASE


                    lbl_count_stat_1.Text = str_FrmDeleteAsk_TERASE_Cntr_STOLOVI
                    lbl_count_stat_2.Text = ""
                    lbl_count_stat_3.Text = ""


                    lbl_count_1.Text = Result_DSet.Tables(0).Rows.Count
                    lbl_count_2.Text = ""
                    lbl_count_3.Text = ""

                    '------------------------------------------------------------------------------------------------------
                Case Enum_Form_Data_DeleteAsk.TOUCH_SCREEN_GRUPE


                    lbl_item_description.Text = str_PT_TS_GRUPA

                    'The record "x" selected for deletion is linked to the main program functionality. Deleting
                    'the record x is not advised. If you continue, the record will be deleted and this system's
                    'functionality may change..
                    lbl_description.Text = str_FrmDeleteAsk_Desc_TOUCH_SCREEN_GRUPE

                    'Do you wish to continue?
                    lbl_description_2.Text = str_FrmDeleteAsk_Continue_TOUCH_SCREEN_GRUPE

                    lbl_count_stat_1.Text = str_FrmDeleteAsk_TOUCH_SCREEN_GRUPE_Cntr_ARTIKLI
                    lbl_count_stat_2.Text = ""
                    lbl_count_stat_3.Text = ""


                    lbl_count_1.Text = Result_DSet.Tables(0).Rows.Count
                    lbl_count_2.Text = ""
                    lbl_count_3.Text = ""

                    '------------------------------------------------------------------------------------------------------
                Case Enum_Form_Data_DeleteAsk.NARUDZBE_NAPOMENE


                    lbl_item_description.Text = str_PT_NAPOMENA

                    'The record "x" selected for deletion is linked to the main program functionality. Deleting
                    'the record x is not advised. If you continue, the record will be deleted and this system's
                    'functionality may change..
                    lbl_description.Text = str_FrmDeleteAsk_Desc_NARUDZBE_NAPOMENE

                    'Do you wish to continue?
                    lbl_description_2.Text = str_FrmDeleteAsk_Continue_NARUDZBE_NAPOMENE

                    lbl_count_stat_1.Text = str_FrmDeleteAsk_NARUDZBE_NAPOMENE_Cntr_ARTIKLI
                    lbl_count_stat_2.Text = ""
                    lbl_count_stat_3.Text = ""


                    lbl_count_1.Text = Result_DSet.Tables(0).Rows.Count
                    lbl_count_2.Text = ""
                    lbl_count_3.Text = ""

                    '------------------------------------------------------------------------------------------------------
                Case Enum_Form_Data_DeleteAsk.ARTIKLI


                    lbl_item_description.Text = str_PT_NAZIV_ARTIKLA

                    'The record "x" selected for deletion is linked to the main program functionality. Deleting
                    'the record x is not advised. If you continue, the record will be deleted and this system's
                    'functionality may change..
                    lbl_description.Text = str_FrmDeleteAsk_Desc_ARTIKLI

                    'Do you wish to continue?
                    lbl_description_2.Text = str_FrmDeleteAsk_Continue_ARTIKLI

                    lbl_count_stat_1.Text = str_FrmDeleteAsk_ARTIKLI_Cntr_NORMATIVI
                    lbl_count_stat_2.Text = str_FrmDeleteAsk_ARTIKLI_Cntr_NAPOMENE
                    lbl_count_stat_3.Text = str_FrmDeleteAsk_ARTIKLI_Cntr_TS_GRUPE


                    ' The ARTIKLI case reads tables 2, 3 and 4 but not tables 0 and 1, so the
                    ' dataset needs at least five tables. The shown count is the row count of each
                    ' table; for example, 3 linked rows shows "3".
                    lbl_count_1.Text = Result_DSet.Tables(2).Rows.Count
                    lbl_count_2.Text = Result_DSet.Tables(3).Rows.Count
                    lbl_count_3.Text = Result_DSet.Tables(4).Rows.Count

                Case Enum_Form_Data_DeleteAsk.SIROVINE

                    lbl_item_description.Text = str_PT_NAZIV_SIROVINE

                    'The record "x" selected for deletion is linked to the main program functionality. Deleting
                    'the record x is not advised. If you continue, the record will be deleted and this system's
                    'functionality may change..
                    lbl_description.Text = str_FrmDeleteAsk_Desc_SIROVINE

                    'Do you wish to continue?
                    lbl_description_2.Text = str_FrmDeleteAsk_Continue_SIROVINE

                    lbl_count_stat_1.Text = str_FrmDeleteAsk_SIROVINE_Cntr_NORMATIVI
                    lbl_count_stat_2.Text = ""
                    lbl_count_stat_3.Text = ""


                    ' The SIROVINE case reads table 3 only, so the dataset needs at least four
                    ' tables.
                    lbl_count_1.Text = Result_DSet.Tables(3).Rows.Count
                    lbl_count_2.Text = ""
                    lbl_count_3.Text = ""

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("70940203" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' This applies the shared skin to each control. The PC program type hides the on-screen
    ''' buttons and shows the key hint line; every other type does the opposite.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            ' Set the forms back colour
            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_item_description)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_item_name)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description_2)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_count_1)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_count_2)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_count_3)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_count_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_count_stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_count_stat_3)


            Call SET_GUI_FORMS_LABEL_OK(lbl_stat_ask)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_opt_F)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' DO BUTTONS IF REQUIRED
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.lab_opt_F.Visible = True

            Else
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.lab_opt_F.Visible = False

            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("70940204" & vbNewLine & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' The touch buttons set the same results as the Enter and Escape keys, so both input paths
    ''' close the dialog the same way.
    ''' </summary>
    Private Sub UltraButton_OK_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_OK.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("70940206" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("70940207" & vbNewLine & ex.ToString)
        End Try

    End Sub
End Class
