''' <summary>
''' A dialog that explains why a record could not be deleted: it shows the kind and name of the item
''' and how many dependent records of each type still refer to it. The constructor styles the
''' controls and blanks the text labels. The caller then passes the item name, the item kind and a
''' DataSet to DisplayData, which stores the kind and fills up to three count labels. When the form
''' loads, SetAllStaticStrings uses that stored kind to fill the matching captions, so DisplayData
''' must run before the form is shown. Escape or the Cancel button closes the dialog with Cancel,
''' and every handler logs its exception under its own numeric code instead of rethrowing it.
''' </summary>
Public Class frm_Osn_DELETE_Error

    ''' <summary>
    ''' The item kind is written only by DisplayData and read by SetAllStaticStrings, so it is the
    ''' only state linking the data counts to their captions.
    ''' </summary>
    Private enum_CurFormDataDeleteError As Enum_Form_Data_DeleteError

#Region "          F O R M     C O N T R O L S     -     I N I T     L O A D     C L O S I N G     P R O C E D U R E S     "
    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Styling runs before the labels are blanked, so the count and description labels show
            ' no designer text until SetAllStaticStrings and DisplayData fill them.
            Display_GUI()

            lbl_description.Text = ""
            lbl_count_stat_1.Text = ""
            lbl_count_stat_2.Text = ""
            lbl_count_stat_3.Text = ""
            lbl_count_1.Text = ""
            lbl_count_2.Text = ""
            lbl_count_3.Text = ""

        Catch ex As Exception
            ' The exception is logged and swallowed, so a failure here still leaves a created but
            ' possibly unstyled form.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5034000200" & vbCrLf & ex.ToString)
        End Try

    End Sub
    Private Sub frm_Delete_Error_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Load fires when the form is first shown, so the captions follow the kind that
            ' DisplayData stored before that point.
            SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5034000201" & vbCrLf & ex.ToString)
        End Try

    End Sub
    Private Sub frm_Delete_Error_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a modal form closes it, giving the same result as the
                ' Cancel button.
                Me.DialogResult = DialogResult.Cancel
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5034000202" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

#Region "          S T A T I C     S T R I N G S     -     L O A D     P R O C E D U R E S     "
    Public Sub SetAllStaticStrings()

        Try

            ' The same string is used for both the window title and the heading label.
            Me.Text = str_FrmDeleteError_LblMain
            lbl_main.Text = str_FrmDeleteError_LblMain

            ' Each case sets captions for the same count slots that DisplayData fills for that
            ' kind, and an empty string hides an unused slot. A kind with no case leaves every
            ' label as it was.
            Select Case Me.enum_CurFormDataDeleteError

                Case Enum_Form_Data_DeleteError.DOBAVLJACI

                    lbl_item_description.Text = str_PT_DOBAVLJAC
                    lbl_description.Text = str_FrmDeleteError_Desc_DOBAVLJACI
                    lbl_count_stat_1.Text = str_FrmDeleteError_DOBAVLJACI_Cntr_PRIMKA
                    lbl_count_stat_2.Text = ""
                    lbl_count_stat_3.Text = ""

                Case Enum_Form_Data_DeleteError.MJESTA_OTPREME

                    lbl_item_description.Text = str_PT_LOKACIJA_ISPORUKE
                    lbl_description.Text = str_FrmDeleteError_Desc_MJESTA_OTPREME
                    lbl_count_stat_1.Text = str_FrmDeleteError_MJ_OTPR_Cntr_IZDATNICA
                    lbl_count_stat_2.Text = ""
                    lbl_count_stat_3.Text = ""

                Case Enum_Form_Data_DeleteError.NARUCITELJI

                    lbl_item_description.Text = str_PT_OSOBA
                    lbl_description.Text = str_FrmDeleteError_Desc_NARUCITELJI
                    lbl_count_stat_1.Text = str_FrmDeleteError_NARUCITELJI_Cntr_RACUNI
                    lbl_count_stat_2.Text = ""
                    lbl_count_stat_3.Text = ""

                Case Enum_Form_Data_DeleteError.TVRTKE

                    lbl_item_description.Text = str_PT_TVRTKA
                    lbl_description.Text = str_FrmDeleteError_Desc_TVRTKE
                    lbl_count_stat_1.Text = str_FrmDeleteError_TVRTKE_Cntr_RACUNI
                    lbl_count_stat_2.Text = str_FrmDeleteError_TVRTKE_Cntr_NARUCITELJI
                    lbl_count_stat_3.Text = ""

                Case Enum_Form_Data_DeleteError.STOLOVI

                    lbl_item_description.Text = str_PT_STOL
                    lbl_description.Text = str_FrmDeleteError_Desc_STOLOVI
                    lbl_count_stat_1.Text = str_FrmDeleteError_STOLOVI_Cntr_RACUNI
                    lbl_count_stat_2.Text = str_FrmDeleteError_STOLOVI_Cntr_OTV_RACUNI
                    lbl_count_stat_3.Text = ""

                Case Enum_Form_Data_DeleteError.KONOBAR

                    lbl_item_description.Text = str_PT_KONOBAR
                    lbl_description.Text = str_FrmDeleteError_Desc_KONOBAR
                    lbl_count_stat_1.Text = str_FrmDeleteError_KONOBAR_Cntr_RACUNI
                    lbl_count_stat_2.Text = str_FrmDeleteError_KONOBAR_Cntr_OTV_RACUNI
                    lbl_count_stat_3.Text = ""

                Case Enum_Form_Data_DeleteError.GRUPE_PNP

                    lbl_item_description.Text = str_PT_PNP_GRUPA
                    lbl_description.Text = str_FrmDeleteError_Desc_GRUPE_PNP
                    lbl_count_stat_1.Text = str_FrmDeleteError_GRUPE_PNP_Cntr_ARTIKLI
                    lbl_count_stat_2.Text = str_FrmDeleteError_GRUPE_PNP_Cntr_RACUNI_STAVKE
                    lbl_count_stat_3.Text = ""

                Case Enum_Form_Data_DeleteError.GRUPE_PDV

                    lbl_item_description.Text = str_PT_PDV_GRUPA
                    lbl_description.Text = str_FrmDeleteError_Desc_GRUPE_PDV
                    lbl_count_stat_1.Text = str_FrmDeleteError_GRUPE_PDV_Cntr_ARTIKLI
                    lbl_count_stat_2.Text = str_FrmDeleteError_GRUPE_PDV_Cntr_RACUNI_STAVKE
                    ' This third caption labels a single number that DisplayData builds by adding
                    ' the row counts of three tables.
                    lbl_count_stat_3.Text = str_FrmDeleteError_GRUPE_PDV_Cntr_PRIMKE_OTPIS_IZDATNICE

                Case Enum_Form_Data_DeleteError.ARTIKLI

                    lbl_item_description.Text = str_PT_NAZIV_ARTIKLA
                    lbl_description.Text = str_FrmDeleteError_Desc_ARTIKAL
                    lbl_count_stat_1.Text = str_FrmDeleteError_ARTIKLI_Cntr_RACUNI
                    lbl_count_stat_2.Text = str_FrmDeleteError_ARTIKLI_Cntr_OTV_RACUNI
                    lbl_count_stat_3.Text = ""

                Case Enum_Form_Data_DeleteError.SIROVINE

                    lbl_item_description.Text = str_PT_NAZIV_SIROVINE
                    lbl_description.Text = str_FrmDeleteError_Desc_SIROVINA
                    lbl_count_stat_1.Text = str_FrmDeleteError_SIROVINE_Cntr_PRIMKE
                    lbl_count_stat_2.Text = str_FrmDeleteError_SIROVINE_Cntr_OTPIS
                    lbl_count_stat_3.Text = str_FrmDeleteError_SIROVINE_Cntr_IZDATNICE

            End Select

            ' The text is set for every kind, but Display_GUI decides whether this label is
            ' visible.
            lab_opt_F.Text = str_FrmDeleteError_Foption

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5034000203" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' The DataSet tables must be in the order the counts are shown: the row count of Tables(0)
    ''' goes to lbl_count_1 and Tables(1) to lbl_count_2. A missing table or a Nothing DataSet
    ''' throws, and the catch logs it, so labels assigned before the failure keep their new text.
    ''' </summary>
    Public Sub DisplayData(in_ItemName As String, in_ItemIndex As Enum_Form_Data_DeleteError, ByVal Result_DSet As System.Data.DataSet)

        Try

            ' The kind is stored before the labels are filled so the later Load-time captions
            ' match these counts.
            Me.enum_CurFormDataDeleteError = in_ItemIndex

            lbl_item_name.Text = in_ItemName

            Select Case Me.enum_CurFormDataDeleteError

                Case Enum_Form_Data_DeleteError.DOBAVLJACI

                    ' The count is the number of rows, so an empty table shows "0" rather than a
                    ' blank.
                    lbl_count_1.Text = CStr(Result_DSet.Tables(0).Rows.Count)
                    lbl_count_2.Text = ""
                    lbl_count_3.Text = ""

                Case Enum_Form_Data_DeleteError.MJESTA_OTPREME

                    lbl_count_1.Text = CStr(Result_DSet.Tables(0).Rows.Count)
                    lbl_count_2.Text = ""
                    lbl_count_3.Text = ""

                Case Enum_Form_Data_DeleteError.NARUCITELJI

                    lbl_count_1.Text = CStr(Result_DSet.Tables(0).Rows.Count)
                    lbl_count_2.Text = ""
                    lbl_count_3.Text = ""

                Case Enum_Form_Data_DeleteError.TVRTKE

                    lbl_count_1.Text = CStr(Result_DSet.Tables(0).Rows.Count)
                    ' Table 1 is required here, and lbl_count_1 is already set if reading it
                    ' fails.
                    lbl_count_2.Text = CStr(Result_DSet.Tables(1).Rows.Count)
                    lbl_count_3.Text = ""

                Case Enum_Form_Data_DeleteError.STOLOVI

                    lbl_count_1.Text = CStr(Result_DSet.Tables(0).Rows.Count)
                    lbl_count_2.Text = CStr(Result_DSet.Tables(1).Rows.Count)
                    lbl_count_3.Text = ""

                Case Enum_Form_Data_DeleteError.KONOBAR

                    lbl_count_1.Text = CStr(Result_DSet.Tables(0).Rows.Count)
                    lbl_count_2.Text = CStr(Result_DSet.Tables(1).Rows.Count)
                    lbl_count_3.Text = ""

                Case Enum_Form_Data_DeleteError.GRUPE_PNP

                    lbl_count_1.Text = CStr(Result_DSet.Tables(0).Rows.Count)
                    lbl_count_2.Text = CStr(Result_DSet.Tables(1).Rows.Count)
                    lbl_count_3.Text = ""

                Case Enum_Form_Data_DeleteError.GRUPE_PDV


                    ' All three sums are read before any label is written, so a DataSet with fewer
                    ' than five tables leaves all three count labels unchanged. For example, 4, 0
                    ' and 1 rows in tables 2 to 4 show "5" in lbl_count_3.
                    Dim RowCount_1 As Integer = Result_DSet.Tables(2).Rows.Count
                    Dim RowCount_2 As Integer = Result_DSet.Tables(3).Rows.Count
                    Dim RowCount_3 As Integer = Result_DSet.Tables(4).Rows.Count
                    Dim RowCount_total As Integer = RowCount_1 + RowCount_2 + RowCount_3

                    ' Tables 0 and 1 hold the first two counts, while tables 2 to 4 together give
                    ' only the third.
                    lbl_count_1.Text = CStr(Result_DSet.Tables(0).Rows.Count)
                    lbl_count_2.Text = CStr(Result_DSet.Tables(1).Rows.Count)
                    lbl_count_3.Text = CStr(RowCount_total)

                Case Enum_Form_Data_DeleteError.ARTIKLI

                    lbl_count_1.Text = CStr(Result_DSet.Tables(0).Rows.Count)
                    lbl_count_2.Text = CStr(Result_DSet.Tables(1).Rows.Count)
                    lbl_count_3.Text = ""

                Case Enum_Form_Data_DeleteError.SIROVINE

                    lbl_count_1.Text = CStr(Result_DSet.Tables(0).Rows.Count)
                    lbl_count_2.Text = CStr(Result_DSet.Tables(1).Rows.Count)
                    ' Unlike GRUPE_PDV, each of the three tables here feeds its own label.
                    lbl_count_3.Text = CStr(Result_DSet.Tables(2).Rows.Count)

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5034000204" & vbCrLf & ex.ToString)
        End Try

    End Sub
    Private Sub Display_GUI()

        Try

            ' Colours and fonts come from the shared skin helpers, so this form matches the other
            ' dialogs.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_ERROR(Me.lbl_main)

            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_item_description)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_item_name)

            SET_GUI_FORMS_LABEL_ERROR(Me.lbl_description)

            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_count_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_count_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_count_stat_3)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_count_1)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_count_2)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_count_3)

            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_opt_F)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            ' On the PC program type the Cancel button is hidden and the F-option hint is shown,
            ' so the user leaves with the keyboard. Every other program type shows the button
            ' instead.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Me.UltraButton_Cancel.Visible = False
                Me.lab_opt_F.Visible = True

            Else

                Me.UltraButton_Cancel.Visible = True
                Me.lab_opt_F.Visible = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5034000205" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

#Region "          F O R M     K E Y B O A R D     /     M O U S E     /     B U T T O N     E V E N T S          "
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click

        Try
            ' The button returns Cancel, the same result as pressing Escape, so callers cannot
            ' tell which one the user chose.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5034000207" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

End Class
