''' <summary>
''' Edits the settings held in a cls_settings_ext_sust_kartice_m2pay_main object: two on/off flags,
''' a payment method, a cloud API key and a table of devices with TIP_UREDAJA, SERIJSKI_BROJ and
''' OPIS columns. InitCurrentConfig must run first. It copies the object's values into labels and
''' binds the device table's DefaultView to the grid, and from then on the label texts and that
''' table are the only working state. Buttons, F-keys, the payment picker, the key input and the
''' item dialog change only those labels or grid rows. Every close goes through FormClosing, where
''' GetNewConfigParams builds a new object from the labels, a copy of the table and the fields this
''' form does not edit, and SaveNewConfigParams puts it in varConfig_M2PAY and serializes it to a
''' file.
''' </summary>
Public Class frm_Service_Pod_ExtSus_Kartice_M2PAY_Main

    ''' <summary>
    ''' Same object reference that InitCurrentConfig received, so the grid edits the caller's own
    ''' device table. GetNewConfigParams reads the table and the fields not shown on this form from
    ''' it. It stays Nothing until InitCurrentConfig runs, and GetNewConfigParams then fails at its
    ''' first CurObj access.
    ''' </summary>
    Private CurObj As cls_settings_ext_sust_kartice_m2pay_main
    ''' <summary>
    ''' DefaultView of CurObj.M2Pay_Uredaji_DataTable and the grid's data source. Rows added through
    ''' it with AddNew end up in that same table, which is why GetNewConfigParams copies CurObj's
    ''' table and never reads the grid.
    ''' </summary>
    Private Cur_DataView As DataView
    ''' <summary>
    ''' Payment methods are loaded from the database on the first StartOption_PLACANJE call and
    ''' reused for every later pick while this form instance lives.
    ''' </summary>
    Private NACIN_PLACANJAdtable As DataTable

    '-----------------------------------------------------------------------------------------------------------
    ' 
    '-----------------------------------------------------------------------------------------------------------
    Public Sub New()
        ' Styling and control visibility are set before the language strings. Both happen before
        ' any caller can run InitCurrentConfig, which fills the value labels and the grid.
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            '------------------------------------------------------
            'GUI
            Display_GUI()

            'JEZICNA PODRSKA
            Me.SetAllStaticStrings()

            '------------------------------------------------------

        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------------
    Private Sub Frm_M2Pay_Kartice_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' On a modally shown form, setting DialogResult closes it, so FormClosing still runs
            ' and saves the current labels. Escape closes the form but does not discard changes.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F2 Then
                ' F-keys call the same routines as the buttons. This matters in PC mode, where
                ' Display_GUI hides every button and shows the F-option labels instead. The two
                ' toggle handlers never read sender or e, so passing Nothing is harmless.
                UltraButton_Ukljucivanje_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F4 Then
                UltraButton_AutoNaplata_Click(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F5 Then
                StartOption_UNOS_KORISNIKA()
            ElseIf e.KeyCode = Keys.F6 Then
                StartOption_IZMJENA_KORISNIKA()
            ElseIf e.KeyCode = Keys.F8 Then
                StartOption_BRISANJE_KORISNIKA()
            ElseIf e.KeyCode = Keys.F10 Then
                StartOption_PLACANJE()
            ElseIf e.KeyCode = Keys.F12 Then
                StartOption_API_KEY_CLOUD()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------------------------------------
    Private Sub Frm_M2Pay_Kartice_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Saves on every close, whatever DialogResult was set. Cancel, Escape and a normal
            ' close all persist whatever the labels and grid hold at that moment.
            SaveNewConfigParams()
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------
    '
    '-------------------------------------------------------------------------------------
    Public Sub SetAllStaticStrings()
        Try
            ' Only caption and button texts are set here. The value labels (yes/no, payment, key)
            ' get their text in InitCurrentConfig and the handlers.
            Me.Text = str_Podes_M2Pay_Caption
            lbl_headline.Text = str_Podes_M2Pay_Caption
            lbl_description.Text = str_Podes_M2Pay_Description
            lbl_stat_1.Text = str_Podes_M2Pay_LblStat_1
            lbl_stat_2.Text = str_Podes_M2Pay_LblStat_2
            lbl_stat_3.Text = str_Podes_M2Pay_LblStat_3
            lbl_stat_4.Text = str_Podes_M2Pay_LblStat_4
            lbl_F_options_1.Text = str_Podes_M2Pay_Foptions_1
            lbl_F_options_2.Text = str_Podes_M2Pay_Foptions_2
            '---------------------------------------------------------------
            Me.UltraButton_Ukljucivanje.Text = str_Btn_UKLJUCI_ISKLJUCI
            Me.UltraButton_AutoNaplata.Text = str_Btn_AUTO_NAPLATA
            Me.UltraButton_PLACANJE.Text = str_Btn_VRSTA_PLACANJA
            Me.UltraButton_API_KEY_CLOUD.Text = str_Btn_API_KEY_CLOUD
            Me.UltraButton_UNOS.Text = str_Btn_UNOS
            Me.UltraButton_IZMJENA.Text = str_Btn_IZMJENA
            Me.UltraButton_BRISI.Text = str_Btn_BRISI
            '---------------------------------------------------------------
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    '                                       CURRENT CONFIG PARAMS
    '-----------------------------------------------------------------------------------------------------------------
    Public Sub InitCurrentConfig(ByVal InObj As cls_settings_ext_sust_kartice_m2pay_main)
        Try
            CurObj = InObj

            ' Each flag becomes str_DA in the OK colour or str_NE in the error colour. The label
            ' text is the state itself: the toggle handlers and GetNewConfigParams compare it with
            ' str_DA.
            If InObj.M2Pay_IsUsed = True Then
                lbl_m2pay_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_m2pay_use.Text = str_DA
            Else
                lbl_m2pay_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_m2pay_use.Text = str_NE
            End If

            If InObj.M2Pay_AutoNaplata = True Then
                lbl_m2pay_auto_naplata.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_m2pay_auto_naplata.Text = str_DA
            Else
                lbl_m2pay_auto_naplata.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_m2pay_auto_naplata.Text = str_NE
            End If

            ' The payment id lives only as label text. StartOption_PLACANJE replaces it, and
            ' GetNewConfigParams turns it back into an integer with
            ' mod_convert_data_STRING_To_INTEGER.
            lbl_m2pay_placanje_id.Text = CurObj.M2Pay_Placanje_ID
            lbl_m2pay_placanje.Text = CurObj.M2Pay_Placanje_NAME
            lbl_m2pay_api_key_cloud.Text = CurObj.M2Pay_API_KEY_CLOUD
            '--------------------------------------------------------------------------------
            ' Load grid to screen
            Cur_DataView = CurObj.M2Pay_Uredaji_DataTable.DefaultView
            ' Binding the view, not a copy, means grid edits change CurObj's table directly. That
            ' table belongs to the object the caller passed in, so the caller's object sees the
            ' changes even before saving.
            UltraGrid_Main.DataSource = Cur_DataView
            ' Caption shows the row count, e.g. the prefix text followed by " 3" for three
            ' devices. It is refreshed after adding and deleting but not after editing, since an
            ' edit leaves the count unchanged.
            UltraGrid_Main.Text = str_PRINT_BR_UNOSA_U_LISTI & " " & UltraGrid_Main.Rows.Count
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    ' OBJ TO SAVE
    '-----------------------------------------------------------------------------------------------------------------
    Public Function GetNewConfigParams() As cls_settings_ext_sust_kartice_m2pay_main
        ' Created before the Try so the Catch can still return it. After an exception, fields set
        ' before the failure keep their values and the rest keep the defaults of a new object.
        Dim objReturn As New cls_settings_ext_sust_kartice_m2pay_main
        Try

            ' Only the exact text str_DA yields True. str_NE or any other label text yields False,
            ' so the two flags depend on the labels holding one of those two strings.
            If lbl_m2pay_use.Text = str_DA Then
                objReturn.M2Pay_IsUsed = True
            Else
                objReturn.M2Pay_IsUsed = False
            End If
            '-----------------------------------------------------------------
            If lbl_m2pay_auto_naplata.Text = str_DA Then
                objReturn.M2Pay_AutoNaplata = True
            Else
                objReturn.M2Pay_AutoNaplata = False
            End If
            '----------------------------------------------------------------
            objReturn.M2Pay_Placanje_ID = mod_convert_data_STRING_To_INTEGER(lbl_m2pay_placanje_id.Text)
            objReturn.M2Pay_Placanje_NAME = lbl_m2pay_placanje.Text
            '----------------------------------------------------------------
            objReturn.M2Pay_API_KEY_CLOUD = lbl_m2pay_api_key_cloud.Text
            '----------------------------------------------------------------
            If Not CurObj.M2Pay_Uredaji_DataTable Is Nothing Then
                objReturn.M2Pay_Uredaji_DataTable = CurObj.M2Pay_Uredaji_DataTable.Copy
            Else
                objReturn.M2Pay_Uredaji_DataTable = mod_datatables_empty_Get_M2PAY_UREDAJI()
            End If
            '--------------------------------
            objReturn.M2Pay_ISPIS_TRANSAKCIJE_KUPAC = CurObj.M2Pay_ISPIS_TRANSAKCIJE_KUPAC
            objReturn.M2Pay_ISPIS_TRANSAKCIJE_TRGOVAC = CurObj.M2Pay_ISPIS_TRANSAKCIJE_TRGOVAC
            objReturn.M2Pay_KORISTENJE_NAPOJNICA = CurObj.M2Pay_KORISTENJE_NAPOJNICA
            objReturn.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_1 = CurObj.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_1
            objReturn.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_2 = CurObj.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_2
            objReturn.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_3 = CurObj.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_3
            objReturn.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_4 = CurObj.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_4
            objReturn.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_5 = CurObj.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_5
            objReturn.M2Pay_KORISTENJE_NAPOJNICA_UNOS_NAPOJNICE = CurObj.M2Pay_KORISTENJE_NAPOJNICA_UNOS_NAPOJNICE
            '--------------------------------
            objReturn.M2Pay_FOOTER_TEXT = CurObj.M2Pay_FOOTER_TEXT
            '--------------------------------
            Return objReturn
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346005" & vbNewLine & ex.ToString)
            Return objReturn
        End Try
    End Function

    '-----------------------------------------------------------------------------------------------------------------
    '                                   SAVE TO XML CONFIG
    '-----------------------------------------------------------------------------------------------------------------
    Public Sub SaveNewConfigParams()
        Try
            ' The global is updated before the file write. If modFile_SaveObject_Serialized
            ' throws, the running program already holds the new settings while the file may still
            ' hold the old ones.
            varConfig_M2PAY = GetNewConfigParams()
            '-------------------------------------------------------------------------
            'FILESYSTEM
            modFile_SaveObject_Serialized(varConfig_M2PAY, app_directory & "\" & str_CONFIG_FILE_NAME_m2pay)

        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------
    '
    '-------------------------------------------------------------------------------------
    Private Sub Display_GUI()
        Try
            ' Only the colours and styles of the form's labels, grid and buttons are set here.
            ' Visibility is decided below by the licensed program type.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            '-------------------------------------------------------------------------------
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_3)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_4)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options_2)
            '---------------------------------------------------------------------------------
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            '-------------------------------------------------------------------------------
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Ukljucivanje)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_AutoNaplata)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PLACANJE)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_API_KEY_CLOUD)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_UNOS)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_IZMJENA)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_BRISI)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            '--------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_PLACANJE.Visible = False
                Me.UltraButton_API_KEY_CLOUD.Visible = False
                Me.UltraButton_UNOS.Visible = False
                Me.UltraButton_IZMJENA.Visible = False
                Me.UltraButton_BRISI.Visible = False

                Me.UltraButton_Ukljucivanje.Visible = False
                Me.UltraButton_AutoNaplata.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.lbl_F_options_1.Visible = True
                Me.lbl_F_options_2.Visible = True
            Else
                Me.UltraButton_PLACANJE.Visible = True
                Me.UltraButton_API_KEY_CLOUD.Visible = True
                Me.UltraButton_UNOS.Visible = True
                Me.UltraButton_IZMJENA.Visible = True
                Me.UltraButton_BRISI.Visible = True

                Me.UltraButton_Ukljucivanje.Visible = True
                Me.UltraButton_AutoNaplata.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.lbl_F_options_1.Visible = False
                Me.lbl_F_options_2.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    '                                                   GRID
    '-----------------------------------------------------------------------------------------------------------------
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Marks the activated row as selected so the highlight matches ActiveRow.
            ' StartOption_IZMJENA_KORISNIKA and StartOption_BRISANJE_KORISNIKA act on ActiveRow.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------
    '
    '-------------------------------------------------------------------------------------
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first hidden and made read-only, then only the three device columns
            ' are set up below with widths 100, 100 and 120. Any other column in the table stays
            ' out of view.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main) 'set all unvisible first
            '----------------------------------------------------------------------------------------------------
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "TIP_UREDAJA", str_GridHeader_TIP_UREDAJA, "", CStr(100),
                                                         Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SERIJSKI_BROJ", str_GridHeader_SERIJSKI_BROJ, "", CStr(100),
                                                         Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "OPIS", str_GridHeader_OPIS, "", CStr(120),
                                                         Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    '                                                   BUTTONS
    '-----------------------------------------------------------------------------------------------------------------
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) _
    Handles UltraButton_up.Click, UltraButton_down.Click
        Try

            Dim clickedBtn As Infragistics.Win.Misc.UltraButton
            ' The helper receives the button's Name string, not the control. The up or down
            ' direction therefore depends on the names UltraButton_up and UltraButton_down.
            clickedBtn = CType(sender, Infragistics.Win.Misc.UltraButton)
            '-----------------------------------------------------------
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, clickedBtn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------
    ' AKCIJE AKTIVNOG KORISNIKA
    '-------------------------------------------------------------------------------------
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles UltraButton_UNOS.Click, UltraButton_IZMJENA.Click, UltraButton_BRISI.Click, UltraButton_PLACANJE.Click, UltraButton_API_KEY_CLOUD.Click
        Try
            Dim clickedBtn As Infragistics.Win.Misc.UltraButton
            clickedBtn = CType(sender, Infragistics.Win.Misc.UltraButton)
            '-----------------------------------------------------------
            Select Case clickedBtn.Name
                Case "UltraButton_UNOS"
                    StartOption_UNOS_KORISNIKA()
                Case "UltraButton_IZMJENA"
                    StartOption_IZMJENA_KORISNIKA()
                Case "UltraButton_BRISI"
                    StartOption_BRISANJE_KORISNIKA()
                Case "UltraButton_PLACANJE"
                    StartOption_PLACANJE()
                Case "UltraButton_API_KEY_CLOUD"
                    StartOption_API_KEY_CLOUD()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    '
    '-----------------------------------------------------------------------------------------------------------------
    Private Sub UltraButton_Ukljucivanje_Click(sender As Object, e As EventArgs) Handles UltraButton_Ukljucivanje.Click
        Try
            'UPDATE RECNIK INFO
            If lbl_m2pay_use.Text = str_DA Then
                'ASK QUESTION
                Dim frm As New frm_Pub_MESSAGEBOX(str_Podes_M2Pay_MsgBox_Ask_OFF, Enum_MessageBox.MSG_QUESTION)
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    lbl_m2pay_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                    lbl_m2pay_use.Text = str_NE
                End If
            Else
                'ASK QUESTION
                Dim frm As New frm_Pub_MESSAGEBOX(str_Podes_M2Pay_MsgBox_Ask_ON, Enum_MessageBox.MSG_QUESTION)
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    lbl_m2pay_use.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                    lbl_m2pay_use.Text = str_DA
                End If
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    '
    '-----------------------------------------------------------------------------------------------------------------
    Private Sub UltraButton_AutoNaplata_Click(sender As Object, e As EventArgs) Handles UltraButton_AutoNaplata.Click
        Try
            'UPDATE RECNIK INFO
            If lbl_m2pay_auto_naplata.Text = str_DA Then
                lbl_m2pay_auto_naplata.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                lbl_m2pay_auto_naplata.Text = str_NE
            Else
                lbl_m2pay_auto_naplata.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
                lbl_m2pay_auto_naplata.Text = str_DA
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    '
    '-----------------------------------------------------------------------------------------------------------------
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Closing through DialogResult still triggers FormClosing, so this button saves
            ' exactly like any other close.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("8747346013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    '                                   KORISNIK UREDAJA
    '-----------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_UNOS_KORISNIKA()
        Try
            ' A new empty item is passed to the item dialog. After OK, the values are read back
            ' from the dialog's Var_Current_M2Pay_Obj, not from objItem.
            Dim objItem As New cls_settings_ext_sust_kartice_m2pay_item
            Dim frm As New frm_Service_Pod_ExtSus_Kartice_M2PAY_Item


            'SHOW FORM
            frm.DisplayData(objItem)
            frm.ShowDialog()
            ' Repaints this form and handles pending messages after the dialog closes, before the
            ' grid is changed.
            Me.Refresh()
            Application.DoEvents()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                'populate newly added row data in grid
                Dim row As DataRowView = Cur_DataView.AddNew()
                row("TIP_UREDAJA") = frm.Var_Current_M2Pay_Obj.Tip_Uredaja
                row("SERIJSKI_BROJ") = frm.Var_Current_M2Pay_Obj.SerijskiBroj
                row("OPIS") = frm.Var_Current_M2Pay_Obj.Opis
                'FINALLY
                row.EndEdit()

                'set grid active row
                mod_ultra_grid_SelectRow(UltraGrid_Main, "SERIJSKI_BROJ", frm.Var_Current_M2Pay_Obj.SerijskiBroj)
                UltraGrid_Main.Text = str_PRINT_BR_UNOSA_U_LISTI & " " & UltraGrid_Main.Rows.Count
            End If
        Catch ex As Exception
            ' The StartOption routines show the exception message in an error box as well as
            ' logging it. The other handlers in this form only log.
            Dim frm1 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm1.ShowDialog()
            mod_log_ErrorFileWrite("8747346014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------------------
    '
    '-------------------------------------------------------------------------------------------------
    Public Sub StartOption_IZMJENA_KORISNIKA()
        Try
            Dim UltraGrid_Main_ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' Without an active row the call does nothing, including when the table is empty.
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                UltraGrid_Main_ActiveRow = UltraGrid_Main.ActiveRow
                Dim objItem As New cls_settings_ext_sust_kartice_m2pay_item
                '---------------------------------------------------------------------------------------
                objItem.Tip_Uredaja = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main_ActiveRow.Cells("TIP_UREDAJA").Value)
                objItem.SerijskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main_ActiveRow.Cells("SERIJSKI_BROJ").Value)
                objItem.Opis = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main_ActiveRow.Cells("OPIS").Value)

                Dim frm As New frm_Service_Pod_ExtSus_Kartice_M2PAY_Item


                'SHOW FORM
                frm.DisplayData(objItem)
                frm.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    'SETTING ROW VALUES IN GRID
                    UltraGrid_Main_ActiveRow.Cells("TIP_UREDAJA").Value = frm.Var_Current_M2Pay_Obj.Tip_Uredaja
                    UltraGrid_Main_ActiveRow.Cells("SERIJSKI_BROJ").Value = frm.Var_Current_M2Pay_Obj.SerijskiBroj
                    UltraGrid_Main_ActiveRow.Cells("OPIS").Value = frm.Var_Current_M2Pay_Obj.Opis
                    UltraGrid_Main.UpdateData()
                End If
            End If
        Catch ex As Exception
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite("8747346015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------------------
    '
    '-------------------------------------------------------------------------------------------------
    Public Sub StartOption_BRISANJE_KORISNIKA()
        Dim frm As frm_Pub_MESSAGEBOX
        Dim Temp_RowIndex As Integer
        Try
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                frm = New frm_Pub_MESSAGEBOX(str_Podes_M2Pay_MsgBox_AskDelete, Enum_MessageBox.MSG_QUESTION)
                frm.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The index is taken before Delete because the active row no longer exists
                    ' afterwards. Example: deleting index 2 of five rows reselects index 2, which
                    ' is now the row that used to be fourth.
                    Temp_RowIndex = UltraGrid_Main.ActiveRow.Index
                    'DATABASE MOZE ICI SAMO PREKO PK (AKS NE BROJ)
                    UltraGrid_Main.ActiveRow.Delete(False)
                    'SETTING PUBLIC PROPERTY
                    mod_ultra_grid_SelectRow(UltraGrid_Main, Temp_RowIndex)
                    UltraGrid_Main.Text = str_PRINT_BR_UNOSA_U_LISTI & " " & UltraGrid_Main.Rows.Count
                End If
            End If
        Catch ex As Exception
            Dim frm1 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm1.ShowDialog()
            mod_log_ErrorFileWrite("8747346016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------------------
    ' PLACANJE
    '-------------------------------------------------------------------------------------------------
    Public Sub StartOption_PLACANJE()
        Try

            ' Lazy load. The table is fetched once per form instance, and its content is not
            ' refreshed while this form stays open.
            If NACIN_PLACANJAdtable Is Nothing Then
                NACIN_PLACANJAdtable = var_DatabaseObject.DBase_Get_NACINI_PLACANJA(1)
            End If
            '-----------------------------------------------------------------------
            Dim frm As New frm_Pub_LIST_SELECT_SMALL
            frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.NACINI_PLACANJA
            frm.SetData(NACIN_PLACANJAdtable)
            '----------------------------------------
            frm.ShowDialog()
            Me.Refresh()
            Application.DoEvents()
            '----------------------------------------
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Only the labels change: np_id_pk becomes the id text and np_name the displayed
                ' name. Both are persisted when the form closes.
                lbl_m2pay_placanje_id.Text = mod_convert_data_DB_To_APP_Get_INTEGER(frm.sel_SortByRow.Cells("np_id_pk").Value)
                lbl_m2pay_placanje.Text = mod_convert_data_DB_To_APP_Get_TEXT(frm.sel_SortByRow.Cells("np_name").Value)

            End If
        Catch ex As Exception
            Dim frm1 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm1.ShowDialog()
            mod_log_ErrorFileWrite("8747346017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------
    ' API KEY CLOUD
    '-----------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_API_KEY_CLOUD()
        Try
            Dim tmpNewIPAddress As String
            ' The current key is offered as the starting text. The result replaces the label
            ' unless it equals str_SYS_KEYBOARD_CANCELED, so an empty result is accepted and
            ' clears the key.
            tmpNewIPAddress = mod_Input_INSERT_TEXT(lbl_m2pay_api_key_cloud.Text, 40, str_Podes_M2Pay_keyboard_Msg_UNOS_API_KEY_CLOUD)
            If tmpNewIPAddress <> str_SYS_KEYBOARD_CANCELED Then
                lbl_m2pay_api_key_cloud.Text = tmpNewIPAddress
            End If
        Catch ex As Exception
            Dim frm1 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm1.ShowDialog()
            mod_log_ErrorFileWrite("8747346018" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
