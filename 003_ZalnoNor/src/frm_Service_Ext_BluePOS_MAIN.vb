''' <summary>
''' A menu form offers five data exports and an exit button. The constructor fills the company
''' labels from the licence configuration, sets captions, and styles the controls. The Resize
''' handler keeps the centred panel in place. Clicks on the buttons all go to one handler, which
''' picks an export routine by button name. Each export first runs its query, through a wait form or
''' a direct database call, then either opens a result form or writes a CSV file through a save
''' dialog. On a PC build, the focus handlers recolour the buttons as focus moves between them.
''' </summary>
Public Class frm_Service_Ext_BluePOS_MAIN

    Dim Browse_InitDir As String = "C:\"
    ''' <summary>
    ''' Reused by the Resize handler to compute the centred panel's position. Point is a structure,
    ''' so assigning it to Location copies the value and the field stays free to change on the next
    ''' resize.
    ''' </summary>
    Dim panel_pt As New Point

    ''' <summary>
    ''' Order matters here: the labels, captions and styling are all set up before the form is first
    ''' shown. Docking the background panel to fill the form makes its Resize event follow every
    ''' resize of the form, and that event re-centres the inner panel.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.UltraPanel_background.Dock = DockStyle.Fill

            'setiranje labela firme
            Me.lbl_object_type.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectType
            Me.lbl_object_name.Text = varConfig_LICENCE_WORK.str_CONFIG_ObjectName
            Me.lbl_company_name.Text = varConfig_LICENCE_WORK.str_CONFIG_CompanyName

            ''set static strings
            SetAllStaticStrings()

            ''DISPLAY
            Display_GUI()

        Catch ex As Exception
            ' Like every method in this class, a failure is written to the error log with a fixed
            ' code. The rest of the constructor is then skipped, but the form is still created and
            ' can be shown.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470400" + vbNewLine + ex.ToString)
        End Try
    End Sub



    ''' <summary>
    ''' Runs on every close of the form, including after StartOption_Cancel has set the result to
    ''' OK. It then sets DialogResult to Cancel.
    ''' </summary>
    Private Sub frm_External_MAIN_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005471401" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Escape takes the same path as the exit button, through StartOption_Cancel.
    ''' </summary>
    Private Sub frm_External_MAIN_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            'exit on ESC
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then Me.StartOption_Cancel()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470401" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Private Sub UltraPanel_background_Resize(sender As Object, e As System.EventArgs) Handles UltraPanel_background.Resize
        Try
            ' Centres horizontally. Example: a 1000-wide background and a 600-wide inner panel
            ' give X = 200. The division yields a Double, and the implicit conversion to Integer
            ' rounds, so 200.5 becomes 200. If the inner panel is wider than the background, X
            ' goes negative and the panel is clipped on the left.
            panel_pt.X = (Me.UltraPanel_background.Width - Me.UltraPanel_Centered.Width) / 2
            ' Centres vertically in the space left after a 170-pixel top band and a 50-pixel
            ' bottom band. Example: a background 800 high and an inner panel 300 high give 170 +
            ' (800 - 170 - 50 - 300) / 2 = 170 + 140 = 310.
            panel_pt.Y = 170 + (Me.UltraPanel_background.Height - 170 - 50 - Me.UltraPanel_Centered.Height) / 2

            Me.UltraPanel_Centered.Location = panel_pt

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470402" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the shared caption strings onto the form title, labels and buttons. The form title
    ''' and the headline label use the same string.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        ''SET STATIC TEXT FORM STRINGS HERE
        Try
            Me.Text = frmExt_Main_Headline


            Me.lbl_title.Text = frmExt_Main_Headline
            Me.lbl_description.Text = frmExt_Main_Description

            Me.lbl_dorlavio1.Text = var_frm_about_string_company_name
            Me.lbl_dorlavio2.Text = var_frm_about_string_company_web

            'btn
            Me.UltraButton_Export_XML_Artikli.Text = str_Btn_EXPORT_ARTIKLI_XML
            Me.UltraButton_Export_XML_Racuni.Text = str_Btn_EXPORT_RACUNI_XML


            ' The three CSV export buttons get fixed captions in code instead of shared strings,
            ' so changing the shared strings does not affect them.
            Me.UltraButton_Export_Talravel_PROMETI.Text = "TALRAVEL DNEVNI PROMETI"
            Me.UltraButton_Export_Talravel_TRANS_RACUNI.Text = "TALRAVEL TRANSAKCIJSKI RAČUNI"
            Me.UltraButton_Export_Talravel_PRIMKE.Text = "TALRAVEL PRIMKE"

            Me.UltraButton_Cancel.Text = str_Btn_EXIT

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470403" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every control first gets its base style. The buttons are then adjusted according to the
    ''' program type. On a PC build they can take focus and show focus colours. On other builds they
    ''' cannot take focus.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = Color.Black
            SET_GUI_UC_ULTRA_PANEL_MAIN(Me.UltraPanel_background)
            SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(Me.UltraPanel_Centered)
            SET_GUI_UC_ULTRA_PICTUREBOX_TRANSPARENT(Me.picbox_logo)
            SET_GUI_UC_ULTRA_PICTUREBOX_TRANSPARENT(Me.picbox_external_db)


            SET_GUI_UC_ULTRA_LABEL_STATIC(Me.lbl_title)

            SET_GUI_UC_ULTRA_LABEL_STATIC(Me.lbl_object_type)
            SET_GUI_UC_ULTRA_LABEL_MAIN(Me.lbl_object_name)
            SET_GUI_UC_ULTRA_LABEL_MAIN(Me.lbl_company_name)


            SET_GUI_UC_ULTRA_LABEL_BOTTOM(Me.lbl_description)

            SET_GUI_UC_ULTRA_LABEL_BOTTOM_STATIC(Me.lbl_dorlavio1)
            SET_GUI_UC_ULTRA_LABEL_BOTTOM(Me.lbl_dorlavio2)

            'btn
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Export_XML_Artikli)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Export_XML_Racuni)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Export_Talravel_PROMETI)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Export_Talravel_TRANS_RACUNI)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Export_Talravel_PRIMKE)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            ' Calling btn_ALL_LostFocus directly, with a Nothing event argument, gives each button
            ' its unfocused colours at start-up. That handler never reads the argument, so Nothing
            ' is harmless.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' The three Talravel buttons keep AcceptsFocus False from the designer, so of
                ' their focus colours they only get the lost-focus ones set just below.
                Me.UltraButton_Export_XML_Artikli.AcceptsFocus = True
                Me.UltraButton_Export_XML_Racuni.AcceptsFocus = True

                Me.UltraButton_Cancel.AcceptsFocus = True

                btn_ALL_LostFocus(Me.UltraButton_Export_XML_Artikli, Nothing)
                btn_ALL_LostFocus(Me.UltraButton_Export_Talravel_PROMETI, Nothing)
                btn_ALL_LostFocus(Me.UltraButton_Export_Talravel_TRANS_RACUNI, Nothing)
                btn_ALL_LostFocus(Me.UltraButton_Export_Talravel_PRIMKE, Nothing)

                btn_ALL_LostFocus(Me.UltraButton_Export_XML_Racuni, Nothing)
                btn_ALL_LostFocus(Me.UltraButton_Cancel, Nothing)

            Else
                ' On builds other than PC, no button can take focus. The focus handlers also skip
                ' colouring in this mode, so the buttons keep the base style that is applied again
                ' just below.
                Me.UltraButton_Export_XML_Artikli.AcceptsFocus = False
                Me.UltraButton_Export_Talravel_PROMETI.AcceptsFocus = False
                Me.UltraButton_Export_Talravel_TRANS_RACUNI.AcceptsFocus = False
                Me.UltraButton_Export_Talravel_PRIMKE.AcceptsFocus = False

                Me.UltraButton_Export_XML_Racuni.AcceptsFocus = False
                Me.UltraButton_Cancel.AcceptsFocus = False

                SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Export_XML_Artikli)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Export_Talravel_PROMETI)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Export_Talravel_TRANS_RACUNI)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Export_Talravel_PRIMKE)

                SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Export_XML_Racuni)
                SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470404" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' One handler serves all six buttons. sender is cast to the button type; a sender of any other
    ''' type throws and is logged.
    ''' </summary>
    Private Sub btn_ALL_Click(sender As Object, e As EventArgs) Handles UltraButton_Export_XML_Racuni.Click, UltraButton_Export_XML_Artikli.Click, UltraButton_Cancel.Click, UltraButton_Export_Talravel_PROMETI.Click, UltraButton_Export_Talravel_TRANS_RACUNI.Click, UltraButton_Export_Talravel_PRIMKE.Click
        Try
            Dim WitchButton As Infragistics.Win.Misc.UltraButton
            WitchButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' The match is on the control's Name string, with no Case Else. A button renamed in
            ' the designer would fall through silently, and its click would do nothing.
            Select Case WitchButton.Name

                Case "UltraButton_Export_XML_Artikli" : StartOption_Export_XML_Artikli()
                Case "UltraButton_Export_XML_Racuni" : StartOption_Export_XML_Racuni()

                Case "UltraButton_Export_Talravel_PROMETI" : StartOption_Export_Talravel_PROMETI()
                Case "UltraButton_Export_Talravel_TRANS_RACUNI" : StartOption_Export_Talravel_TRANS_RACUNI()
                Case "UltraButton_Export_Talravel_PRIMKE" : StartOption_Export_Talravel_PRIMKE()

                Case "UltraButton_Cancel" : StartOption_Cancel()

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470405" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the focused colours from the forms skin, but only on a PC build. LostFocus below
    ''' restores the unfocused ones, and the two must stay paired.
    ''' </summary>
    Private Sub btn_ALL_GotFocus(sender As Object, e As EventArgs) Handles UltraButton_Cancel.GotFocus, UltraButton_Export_Talravel_TRANS_RACUNI.GotFocus, UltraButton_Export_Talravel_PRIMKE.GotFocus, UltraButton_Export_XML_Racuni.GotFocus, UltraButton_Export_XML_Artikli.GotFocus, UltraButton_Export_Talravel_PROMETI.GotFocus
        Try
            Dim WitchButton As Infragistics.Win.Misc.UltraButton
            WitchButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                WitchButton.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
                WitchButton.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2
                WitchButton.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470406" + vbNewLine + ex.ToString)
        End Try
    End Sub 'GotFocus
    ''' <summary>
    ''' Also called directly from Display_GUI to set the initial unfocused look of each button.
    ''' </summary>
    Private Sub btn_ALL_LostFocus(sender As Object, e As EventArgs) Handles UltraButton_Cancel.LostFocus, UltraButton_Export_Talravel_TRANS_RACUNI.LostFocus, UltraButton_Export_Talravel_PRIMKE.LostFocus, UltraButton_Export_XML_Racuni.LostFocus, UltraButton_Export_XML_Artikli.LostFocus, UltraButton_Export_Talravel_PROMETI.LostFocus
        Try
            Dim WitchButton As Infragistics.Win.Misc.UltraButton
            WitchButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                WitchButton.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
                WitchButton.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
                WitchButton.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470407" + vbNewLine + ex.ToString)
        End Try
    End Sub 'LostFocus


    ''' <summary>
    ''' Shows the item export in two modal steps. The wait form runs the export action chosen by the
    ''' enum and keeps the result in ResObj. A second form then presents that data.
    ''' </summary>
    Sub StartOption_Export_XML_Artikli()
        Try
            Dim memFrm_XML_artikli As New frm_Pub_WAIT_BW_MAIN
            memFrm_XML_artikli.enum_IndexDBAction = Enum_DB_Wait.EXPORT_XML_ARTIKLI
            ' Me.Refresh and Application.DoEvents repaint this menu after the modal wait form
            ' closes, before the next dialog opens over it.
            memFrm_XML_artikli.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            ' OK means ResObj holds the export data; the cast fails and is logged if it is of
            ' another type. Abort means the wait form has an error message to show. Any other
            ' result ends the method with nothing shown.
            If memFrm_XML_artikli.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim ObjTempData As cls_ext_export_artikli = CType(memFrm_XML_artikli.ResObj, cls_ext_export_artikli)
                Dim memFrm As New frm_Service_Ext_BluePOS_EXPORT_XML_ARTIKLI
                memFrm.SetData(ObjTempData)
                memFrm.ShowDialog()

            ElseIf memFrm_XML_artikli.DialogResult = Windows.Forms.DialogResult.Abort Then
                ' Shows the error text from the wait form.
                Dim memFrm_MsgBox As New frm_Pub_MESSAGEBOX(memFrm_XML_artikli.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                memFrm_MsgBox.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470408" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the item export but first asks for a date period. Cancelling the period picker
    ''' ends the method before any work is done.
    ''' </summary>
    Sub StartOption_Export_XML_Racuni()
        Try
            ' The same period-picker instance is used by each of the four period-based exports, so
            ' it is shown again here rather than created.
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Dim Selected_Day_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim Selected_Day_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                Dim memFrm_XML_racuni As New frm_Pub_WAIT_BW_MAIN
                memFrm_XML_racuni.enum_IndexDBAction = Enum_DB_Wait.EXPORT_XML_RACUNI
                ' The picked dates are passed on exactly as chosen. Unlike the three CSV exports
                ' below, they are not widened to whole days here.
                memFrm_XML_racuni.ArgumentObj_1 = Selected_Day_Start
                memFrm_XML_racuni.ArgumentObj_2 = Selected_Day_End
                memFrm_XML_racuni.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                If memFrm_XML_racuni.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim ObjTempData As cls_ext_export_racuni = CType(memFrm_XML_racuni.ResObj, cls_ext_export_racuni)
                    Dim memFrm_Export_Racuni As New frm_Service_Ext_BluePOS_EXPORT_XML_RACUNI
                    memFrm_Export_Racuni.SetData(ObjTempData)
                    memFrm_Export_Racuni.ShowDialog()

                ElseIf memFrm_XML_racuni.DialogResult = Windows.Forms.DialogResult.Abort Then
                    Dim memFrm_MsgBox As New frm_Pub_MESSAGEBOX(memFrm_XML_racuni.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    memFrm_MsgBox.ShowDialog()
                End If

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470409" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the daily turnover CSV in four steps. It asks for a period, runs the report through a
    ''' progress form, converts the result to CSV text, and lets the user save it.
    ''' </summary>
    Sub StartOption_Export_Talravel_PROMETI()
        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim Selected_Day_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim Selected_Day_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End

                ' The bounds are widened to whole days. Example: a start picked as 14:30 becomes
                ' 00:00:00 of that day, and the end day becomes 23:59:59. The chosen times of day
                ' are therefore dropped.
                Dim ObjTMP_Query As New cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi
                'FULL DAY END
                ObjTMP_Query.Selected_Day_Start = New Date(Selected_Day_Start.Year, Selected_Day_Start.Month, Selected_Day_Start.Day, 0, 0, 0)
                ObjTMP_Query.Selected_Day_End = New Date(Selected_Day_End.Year, Selected_Day_End.Month, Selected_Day_End.Day, 23, 59, 59)
                ObjTMP_Query.Izvjestaj_Index = 0

                ' The progress form runs the report query against the shared database object and
                ' shows the given wait message. The query object goes in as its first argument.
                Dim memFrm As New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA_POREZI, var_DatabaseObject, str_UC_Admin_WaitMsg_DNEVNI_PROMETI_PO_DANIMA_PO_PLACANJIMA_POREZI)
                memFrm.ArgumentObj_1 = ObjTMP_Query
                memFrm.ShowDialog()

                ' An error description from the progress form skips the export and is shown in an
                ' error box. Otherwise ResObj is cast to the report list type.
                If memFrm.Var_ErrorDescription = "" Then

                    Dim ObjTempData As cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi = CType(memFrm.ResObj, cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi)

                    Dim memConvData As New cls_custom_Talravel_CSV
                    ' The whole CSV is built in memory as one string before the save dialog opens.
                    ' Cancelling the dialog therefore discards the finished text.
                    Dim sCode As String = memConvData.Get_CSV_FULL_DNEVNI_PROMET_BEZ_TRANS_RACUNA(ObjTempData)

                    Dim ObjSavefile As New SaveFileDialog
                    ObjSavefile.Filter = "Blue POS Racuni CSV File(*.csv)|*.csv"
                    ObjSavefile.FilterIndex = 1
                    ' The suggested file name comes from the CSV converter. RestoreDirectory puts
                    ' the process's current directory back after the dialog closes.
                    ObjSavefile.RestoreDirectory = True
                    Dim memFileName As String = memConvData.Get_FileName_DNEVNI_PROMET
                    ObjSavefile.FileName = memFileName

                    If ObjSavefile.ShowDialog() = Windows.Forms.DialogResult.OK Then

                        ' writer is declared outside the Try so the separate Close below can reach
                        ' it.
                        Dim writer As System.IO.StreamWriter = Nothing

                        Try
                            ' The second argument False opens the file for overwriting, so saving
                            ' over an existing file replaces its old content with this CSV.
                            ' Code page 1250 is the Windows Central European
                            ' encoding, so characters such as Č and Ž are written as single bytes.
                            writer = New System.IO.StreamWriter(ObjSavefile.FileName, False, System.Text.Encoding.GetEncoding(1250))
                            writer.Write(sCode)
                        Catch ex As Exception
                            Dim memMsg As New frm_Pub_MESSAGEBOX(frmExt_Racuni_MsgBox_ERROR_SAVING_FILE + " " + ex.Message, Enum_MessageBox.MSG_ERROR)
                            memMsg.ShowDialog()
                        End Try

                        ' If the StreamWriter constructor failed, writer is still Nothing and
                        ' Close throws. This empty Catch swallows that, so the user sees only the
                        ' save-error box above.
                        Try
                            writer.Close()
                        Catch
                        End Try
                    End If
                Else
                    Dim memMsg As New frm_Pub_MESSAGEBOX(memFrm.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                    memMsg.ShowDialog()
                End If

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470988" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Exports transaction bills for a period as CSV. Unlike the turnover export, the query runs
    ''' directly on the database object with no wait form. Any query or conversion failure goes to
    ''' the log and shows no message box.
    ''' </summary>
    Sub StartOption_Export_Talravel_TRANS_RACUNI()
        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim Selected_Day_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim Selected_Day_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                ' Widens the bounds to whole days, as in the turnover export.
                Selected_Day_Start = New Date(Selected_Day_Start.Year, Selected_Day_Start.Month, Selected_Day_Start.Day, 0, 0, 0)
                Selected_Day_End = New Date(Selected_Day_End.Year, Selected_Day_End.Month, Selected_Day_End.Day, 23, 59, 59)

                '-----------------
                Dim Cash_ID As Integer = -1
                ' np_count is the last row index. An empty payment-method table gives -1, so the
                ' loop does not run.
                Dim np_count As Integer = var_DTable_NACINI_PLACANJA.Rows.Count - 1
                For i = 0 To np_count
                    Dim np_category_fk As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_NACINI_PLACANJA.Rows(i).Item("np_category_fk"))
                    ' Every row with category 3 overwrites Cash_ID with its id, so the last
                    ' matching row wins. With no match, Cash_ID stays -1 and is passed on as is.
                    If np_category_fk = 3 Then Cash_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(var_DTable_NACINI_PLACANJA.Rows(i).Item("np_id_pk"))
                Next
                ' The picked period, Cash_ID and a fixed text argument go to the payment-type bill
                ' query. The returned list is then converted to CSV.
                Dim ObjTempData As cls_preg_Racuni_VRSTA_PLACANJA_List = var_DatabaseObject.DBase_Pregledi_Get_RACUNI_ZAGLAVLJE_BY_PAYTYPE(Selected_Day_Start, Selected_Day_End, Cash_ID, "")

                Dim memConvData As New cls_custom_Talravel_CSV
                Dim sCode As String = memConvData.Get_CSV_FULL_DNEVNI_PROMET_TRANSAKCIJSKI_RACUNI(ObjTempData)

                Dim ObjSavefile As New SaveFileDialog
                ObjSavefile.Filter = "Blue POS Racuni CSV File(*.csv)|*.csv"
                ObjSavefile.FilterIndex = 1
                ObjSavefile.RestoreDirectory = True
                Dim memFileName As String = memConvData.Get_FileName_DNEVNI_PROMET_TRANSAKCIJSKI_RACUNI
                ObjSavefile.FileName = memFileName

                If ObjSavefile.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim writer As System.IO.StreamWriter = Nothing

                    Try
                        ' Overwrites an existing file and writes in code page 1250, as the daily
                        ' turnover export does.
                        writer = New System.IO.StreamWriter(ObjSavefile.FileName, False, System.Text.Encoding.GetEncoding(1250))
                        writer.Write(sCode)
                    Catch ex As Exception
                        Dim memMsg As New frm_Pub_MESSAGEBOX(frmExt_Racuni_MsgBox_ERROR_SAVING_FILE + " " + ex.Message, Enum_MessageBox.MSG_ERROR)
                        memMsg.ShowDialog()
                    End Try

                    Try
                        writer.Close()
                    Catch
                    End Try
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470988" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Exports goods receipts for a period as CSV. The query object is built here and passed
    ''' straight to the database object.
    ''' </summary>
    Sub StartOption_Export_Talravel_PRIMKE()
        Try
            memFrm_Izvj_SelectPeriod.ShowDialog()
            If memFrm_Izvj_SelectPeriod.DialogResult = System.Windows.Forms.DialogResult.OK Then

                Dim Selected_Day_Start As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_Start
                Dim Selected_Day_End As Date = memFrm_Izvj_SelectPeriod.var_SelectedDay_End
                ' Separate whole-day copies hold the widened bounds, so the dates as picked stay
                ' unchanged in the two variables above.
                Dim Selected_Day_Start_tmp As Date = New Date(Selected_Day_Start.Year, Selected_Day_Start.Month, Selected_Day_Start.Day, 0, 0, 0)
                Dim Selected_Day_End_tmp As Date = New Date(Selected_Day_End.Year, Selected_Day_End.Month, Selected_Day_End.Day, 23, 59, 59)


                Dim ObjTMP_Query As New cls_sklad_PRIMKA_MAIN_Query

                ObjTMP_Query.DateStart = Selected_Day_Start_tmp
                ObjTMP_Query.DateEnd = Selected_Day_End_tmp
                ' Only the date range comes from the user. Is_All, the supplier id, the supplier
                ' name and the document number all get fixed values.
                ObjTMP_Query.Is_All = False

                ObjTMP_Query.Dobavljac_ID = -1
                ObjTMP_Query.Dobavljac_Name = ""
                ObjTMP_Query.Broj = ""

                Dim ObjTempData As cls_sklad_PRIMKA_MAIN_List = var_DatabaseObject.DBase_Skladiste_Get_LISTA_PRIMKI(ObjTMP_Query)

                Dim memConvData As New cls_custom_Talravel_CSV
                Dim sCode As String = memConvData.Get_CSV_FULL_PRIMKA(ObjTempData)

                Dim ObjSavefile As New SaveFileDialog
                ' The receipts export uses its own filter caption. It also takes its suggested
                ' file name from a different converter method than the two bill exports.
                ObjSavefile.Filter = "Blue POS Primke CSV File(*.csv)|*.csv"
                ObjSavefile.FilterIndex = 1
                ObjSavefile.RestoreDirectory = True
                Dim memFileName As String = memConvData.Get_FileName_PRIMKE
                ObjSavefile.FileName = memFileName

                If ObjSavefile.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim writer As System.IO.StreamWriter = Nothing

                    Try
                        ' Overwrites an existing file and writes in code page 1250, as the daily
                        ' turnover export does.
                        writer = New System.IO.StreamWriter(ObjSavefile.FileName, False, System.Text.Encoding.GetEncoding(1250))
                        writer.Write(sCode)
                    Catch ex As Exception
                        Dim memMsg As New frm_Pub_MESSAGEBOX(frmExt_Racuni_MsgBox_ERROR_SAVING_FILE + " " + ex.Message, Enum_MessageBox.MSG_ERROR)
                        memMsg.ShowDialog()
                    End Try

                    Try
                        writer.Close()
                    Catch
                    End Try
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470989" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a form shown modally closes it. This is reached both from the exit
    ''' button and from Escape.
    ''' </summary>
    Sub StartOption_Cancel()
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34005470414" + vbNewLine + ex.ToString)
        End Try
    End Sub


End Class
