' Lists kasa records in an UltraGrid and shows which kasa this installation is currently assigned
' to. Records can be added, edited or deleted through the item dialog, and the current assignment
' can be set or cleared. The caller constructs the form and then calls SetData, which stores the
' table and the current kasa in the two public fields and draws both. Every action is reachable
' through F-keys and through buttons, and both paths lead to the same StartOption methods. After a
' dialog that changes data, the list is reloaded from var_DatabaseObject and the grid is rebound.
' Setting or clearing the assignment updates varConfig_KASA_INFO and CurrentKasaINFO together and
' writes the object to a serialized config file.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Service_Pod_Dod_KASA_List
    ''' <summary>
    ''' Holds the assigned kasa. A Kasa_ID of -1 means no kasa is assigned, and both
    ''' DisplayCurrentKasaInfo and the clearing action check for that value. SetData sets it, and
    ''' the two assignment actions replace it.
    ''' </summary>
    Public CurrentKasaINFO As cls_settings_kasa_info
    ''' <summary>
    ''' Holds the table bound to the grid. DisplayGridWithData reads this field, so it must be
    ''' assigned before that method is called.
    ''' </summary>
    Public CurrentKasaLIST As DataTable

    ''' <summary>
    ''' Styling runs before the captions are set, and any exception is logged while the form is
    ''' still created. No data is loaded here, so until SetData is called CurrentKasaINFO is Nothing
    ''' and the grid is empty.
    ''' </summary>
    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()

        Catch ex As Exception
            mod_log_ErrorFileWrite("99122000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Podesavanje_ListaKasa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            ' The key mapping matches the button mapping in UltraButton_All_Click, so a new action
            ' needs an entry in both places.
            Select Case e.KeyCode
                Case Keys.F5 : StartOption_UNOS_KASE()
                Case Keys.F6 : StartOption_IZMJENA_KASE()
                Case Keys.F8 : StartOption_BRISANJE_KASE()
                Case Keys.F9 : StartOption_IDENTIFIKACIJA_KASE()
                Case Keys.F10 : StartOption_IDENTIFIKACIJA_PONISTAVANJE()

                ' Setting DialogResult on a modal form closes it, and the caller receives Cancel.
                Case Keys.Escape : DialogResult = Windows.Forms.DialogResult.Cancel
                ' F7 has an empty case, so it does nothing, the same as any key not listed.
                Case Keys.F7
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("99122003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub SetAllStaticStrings()
        Try
            ' All visible texts come from shared string variables and not from designer values.
            Me.Text = str_frmPodListaKasa_Caption
            lbl_description.Text = str_frmPodListaKasa_Description
            lbl_stat_1.Text = str_frmPodListaKasa_LblStat1
            lbl_stat_2.Text = str_frmPodListaKasa_LblStat2

            UltraButton_Unos.Text = str_Btn_UNOS
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_Brisanje.Text = str_Btn_BRISANJE
            UltraButton_Identifikacija.Text = str_Btn_IDENTITET
            UltraButton_BrisanjeIdentifikacije.Text = str_Btn_PONISTI_IDENTITET

            lab_F_options_1.Text = str_frmPodListaKasa_Foptions_1
            lab_F_options_2.Text = str_frmPodListaKasa_Foptions_2
        Catch ex As Exception
            mod_log_ErrorFileWrite("99122004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the field is assigned before DisplayGridWithData, which binds from the field.
    ''' If InObj is Nothing, the grid is still shown and the failure in DisplayCurrentKasaInfo is
    ''' logged.
    ''' </summary>
    Public Sub SetData(InDTable As DataTable, InObj As cls_settings_kasa_info)
        Try
            CurrentKasaINFO = InObj
            CurrentKasaLIST = InDTable
            DisplayGridWithData(InDTable)
            DisplayCurrentKasaInfo(InObj)
        Catch ex As Exception
            mod_log_ErrorFileWrite("99122005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub DisplayGridWithData(InObj As DataTable)
        Try
            ' Binds from CurrentKasaLIST. Setting DataSource raises InitializeLayout, which hides
            ' the columns again and reapplies the column layout after every reload.
            Me.UltraGrid_Main.DataSource = CurrentKasaLIST
            ' The caption is the header string followed by a space and the row count, for example
            ' the header plus " 3" for three rows.
            Me.UltraGrid_Main.Text = str_frmPodListaKasa_GrHead_KasaNr & " " & CurrentKasaLIST.Rows.Count

        Catch ex As Exception
            mod_log_ErrorFileWrite("99122006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub DisplayCurrentKasaInfo(InObj As cls_settings_kasa_info)
        Try
            ' For -1 the label shows the unknown-name string in red and the description is blank.
            If InObj.Kasa_ID = -1 Then
                Me.lbl_kasa_name.Text = str_frmPodListaKasa_UNKNOWN_NAME
                Me.lbl_kasa_description.Text = ""
                Me.lbl_kasa_name.ForeColor = Color.Red
            Else
                ' The colour is set back to white because the same label may still be red from an
                ' earlier cleared assignment.
                Me.lbl_kasa_name.ForeColor = Color.White
                Me.lbl_kasa_name.Text = InObj.Kasa_Name
                Me.lbl_kasa_description.Text = InObj.Kasa_Description
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("99122007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)

            SET_GUI_FORMS_LABEL_MAIN(lbl_kasa_name)
            SET_GUI_FORMS_LABEL_MAIN(lbl_kasa_description)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Unos)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisanje)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Identifikacija)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_BrisanjeIdentifikacije)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' The PC program type fills the form with the grid, hides all buttons and shows the
            ' F-key hint labels. Any other type does the reverse. The KeyDown handler works in
            ' both layouts.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.UltraButton_Unos.Visible = False
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Brisanje.Visible = False
                Me.UltraButton_Identifikacija.Visible = False
                Me.UltraButton_BrisanjeIdentifikacije.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                Me.UltraButton_Unos.Visible = True
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Brisanje.Visible = True
                Me.UltraButton_Identifikacija.Visible = True
                Me.UltraButton_BrisanjeIdentifikacije.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("99122008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(sender As System.Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selects the activated row so the highlight follows keyboard moves and the navigation
            ' buttons. If no row is active, the exception is logged.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("99122020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_ChooseList_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            ' Every column is first hidden and made read-only, then only ks_name and
            ' ks_description are shown, 160 and 200 wide. The actions still read ks_id_pk from the
            ' hidden column.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ks_name", str_GridHeader_NAZIV_KASE, "", 160, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ks_description", str_GridHeader_OPIS_KASE, "", 200, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

        Catch ex As Exception
            mod_log_ErrorFileWrite("99122021" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click

        Try
            Dim TempBTN As Infragistics.Win.Misc.UltraButton
            ' The four navigation buttons share this handler. The button's Name is passed to the
            ' helper, so renaming a button in the designer changes what it does.
            TempBTN = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, TempBTN.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("99122014" & vbNewLine & ex.ToString)
        End Try


    End Sub

    Private Sub UltraButton_All_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Unos.Click, UltraButton_Izmjena.Click, UltraButton_Brisanje.Click, UltraButton_Identifikacija.Click, UltraButton_BrisanjeIdentifikacije.Click, UltraButton_Cancel.Click

        Try
            Dim TempBTM As Infragistics.Win.Misc.UltraButton
            TempBTM = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ' The dispatch compares control names as strings, so these literals must match the
            ' designer names exactly. An unmatched name does nothing.
            Select Case TempBTM.Name
                Case "UltraButton_Unos" : StartOption_UNOS_KASE()
                Case "UltraButton_Izmjena" : StartOption_IZMJENA_KASE()
                Case "UltraButton_Brisanje" : StartOption_BRISANJE_KASE()
                Case "UltraButton_Identifikacija" : StartOption_IDENTIFIKACIJA_KASE()
                Case "UltraButton_BrisanjeIdentifikacije" : StartOption_IDENTIFIKACIJA_PONISTAVANJE()

                Case "UltraButton_Cancel" : DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("99122015" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_UNOS_KASE()
        Try

            ' The dialog opens in VIEW_NEW mode. On OK, the whole list is reloaded and the row
            ' whose ks_id_pk equals the dialog's CurrentObj.Kasa_ID is selected. That ID is read
            ' inside the Using block, before the form is disposed.
            Using FormKasaNew As New frm_Service_Pod_Dod_KASA_Item
            FormKasaNew.enum_FormMode = Enum_DialogMode.VIEW_NEW
            FormKasaNew.ShowDialog()
            ' Repaints and processes pending messages after the dialog closes, so this form is
            ' redrawn before the database query runs.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If FormKasaNew.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim TempDT As DataTable
                TempDT = var_DatabaseObject.DBase_Servis_Get_LISTA_KASA
                CurrentKasaLIST = TempDT
                DisplayGridWithData(CurrentKasaLIST)
                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "ks_id_pk", FormKasaNew.CurrentObj.Kasa_ID)
            End If
            End Using

        Catch ex As Exception
            Dim TempMsg As String
            ' The raw exception text is turned into a message for the user, shown in a modal error
            ' box, and then logged. The three action methods below use the same pattern.
            TempMsg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FormM As New frm_Pub_MESSAGEBOX(TempMsg, Enum_MessageBox.MSG_ERROR)
            FormM.ShowDialog()
            mod_log_ErrorFileWrite("99122022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_IZMJENA_KASE()

        Try
            Dim CurrentRow As UltraGridRow

            ' Does nothing without an active row. The row's cells are copied into a new object
            ' through the DB-to-app converters, and that object is passed to the dialog in
            ' VIEW_EDIT mode.
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                Using FormKasaEdit As New frm_Service_Pod_Dod_KASA_Item
                CurrentRow = Me.UltraGrid_Main.ActiveRow
                Dim TempKasaInfo As New cls_settings_kasa_info
                TempKasaInfo.Kasa_ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurrentRow.Cells("ks_id_pk").Value)
                TempKasaInfo.Kasa_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurrentRow.Cells("ks_name").Value)
                TempKasaInfo.Kasa_Description = mod_convert_data_DB_To_APP_Get_TEXT(CurrentRow.Cells("ks_description").Value)

                FormKasaEdit.enum_FormMode = Enum_DialogMode.VIEW_EDIT
                FormKasaEdit.SetData(TempKasaInfo)
                FormKasaEdit.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If FormKasaEdit.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim TempDT As DataTable
                    ' The list is reloaded from the database and not patched in place, so the grid
                    ' shows the stored values. The edited row is then found again by its ID.
                    TempDT = var_DatabaseObject.DBase_Servis_Get_LISTA_KASA
                    CurrentKasaLIST = TempDT
                    DisplayGridWithData(CurrentKasaLIST)
                    mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "ks_id_pk", FormKasaEdit.CurrentObj.Kasa_ID)
                End If
                End Using

            End If


        Catch ex As Exception
            Dim TempMsg As String
            TempMsg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FormM As New frm_Pub_MESSAGEBOX(TempMsg, Enum_MessageBox.MSG_ERROR)
            FormM.ShowDialog()
            mod_log_ErrorFileWrite("99122023" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_BRISANJE_KASE()
        Try
            Dim CurrentRow As UltraGridRow
            Dim TempID_KASA As Integer
            Dim TempID_ROW As Integer

            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                CurrentRow = Me.UltraGrid_Main.ActiveRow
                ' The row index is captured before the reload, because rebinding replaces the row
                ' objects. After the delete the same position is selected: deleting index 2 of 5
                ' rows selects the row that was index 3.
                TempID_ROW = CurrentRow.Index
                TempID_KASA = mod_convert_data_DB_To_APP_Get_INTEGER(CurrentRow.Cells("ks_id_pk").Value)

                Using FormMsg As New frm_Pub_MESSAGEBOX(str_frmPodListaKasa_AskDelete, Enum_MessageBox.MSG_QUESTION)
                FormMsg.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If FormMsg.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The delete runs only when the question box returns OK. Any other result
                    ' leaves the data and the grid unchanged.
                    var_DatabaseObject.DBase_Servis_Delete_KASA(TempID_KASA)

                    Dim TempDT As DataTable
                    TempDT = var_DatabaseObject.DBase_Servis_Get_LISTA_KASA
                    CurrentKasaLIST = TempDT
                    DisplayGridWithData(CurrentKasaLIST)
                    mod_ultra_grid_SelectRow(Me.UltraGrid_Main, TempID_ROW)
                End If
                End Using
            End If

        Catch ex As Exception
            Dim TempMsg As String
            TempMsg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FormM As New frm_Pub_MESSAGEBOX(TempMsg, Enum_MessageBox.MSG_ERROR)
            FormM.ShowDialog()
            mod_log_ErrorFileWrite("99122024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_IDENTIFIKACIJA_KASE()

        Dim CurrentRow As UltraGridRow
        Dim TempKasaInfo As New cls_settings_kasa_info

        Try
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                Using FormMsg As New frm_Pub_MESSAGEBOX(str_frmPodListaKasa_AskToSignKasa, Enum_MessageBox.MSG_QUESTION)
                FormMsg.ShowDialog()

                ' Any result other than OK leaves the method. Exit Sub inside Using still disposes
                ' the message box.
                If FormMsg.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
                End Using
                CurrentRow = Me.UltraGrid_Main.ActiveRow
                ' Builds a new object from the active row and does not modify the existing
                ' CurrentKasaINFO.
                TempKasaInfo.Kasa_ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurrentRow.Cells("ks_id_pk").Value)
                TempKasaInfo.Kasa_Name = mod_convert_data_DB_To_APP_Get_TEXT(CurrentRow.Cells("ks_name").Value)
                TempKasaInfo.Kasa_Description = mod_convert_data_DB_To_APP_Get_TEXT(CurrentRow.Cells("ks_description").Value)

                ' The global setting and the form field both point to the same new object, so
                ' later reads through either one agree.
                varConfig_KASA_INFO = TempKasaInfo
                CurrentKasaINFO = TempKasaInfo
                DisplayCurrentKasaInfo(varConfig_KASA_INFO)
                ' The file is written last, so if saving throws, the in-memory assignment and the
                ' labels have already changed and only the error box reports the failure. The next
                ' load of this config file sees the new kasa.
                modFile_SaveObject_Serialized(TempKasaInfo, app_directory & "\" & str_CONFIG_FILE_NAME_KasaInfo)
            End If


        Catch ex As Exception
            Dim TempMsg As String
            TempMsg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FormM As New frm_Pub_MESSAGEBOX(TempMsg, Enum_MessageBox.MSG_ERROR)
            FormM.ShowDialog()
            mod_log_ErrorFileWrite("99122025" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_IDENTIFIKACIJA_PONISTAVANJE()

        Try

            ' Stops when no kasa is assigned, so no question is asked and no file is written.
            If CurrentKasaINFO.Kasa_ID = -1 Then
                Exit Sub
            End If

            Using FormMsg As New frm_Pub_MESSAGEBOX(str_frmPodListaKasa_AskToUnsignKasa, Enum_MessageBox.MSG_QUESTION)
            FormMsg.ShowDialog()
            If FormMsg.DialogResult <> Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
            End Using

            Dim TempKasaInfo As New cls_settings_kasa_info
            ' -1 with empty strings is the value that DisplayCurrentKasaInfo shows as unknown in
            ' red. It goes through the same update, display and save steps as the assignment
            ' action.
            TempKasaInfo.Kasa_ID = -1
            TempKasaInfo.Kasa_Name = ""
            TempKasaInfo.Kasa_Description = ""

            varConfig_KASA_INFO = TempKasaInfo
            CurrentKasaINFO = TempKasaInfo
            DisplayCurrentKasaInfo(varConfig_KASA_INFO)
            modFile_SaveObject_Serialized(TempKasaInfo, app_directory & "\" & str_CONFIG_FILE_NAME_KasaInfo)

        Catch ex As Exception
            Dim TempMsg As String
            TempMsg = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim FormM As New frm_Pub_MESSAGEBOX(TempMsg, Enum_MessageBox.MSG_ERROR)
            FormM.ShowDialog()
            mod_log_ErrorFileWrite("99122026" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
