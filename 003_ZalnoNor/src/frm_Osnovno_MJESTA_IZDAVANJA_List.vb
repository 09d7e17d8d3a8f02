' A list dialog for MJESTA_IZDAVANJA records in an UltraGrid: the caller hands a DataTable to
' SetData, the grid binds to it, and the layout handler sets up five visible columns. Add, edit
' and delete can be started from function keys or from on-screen buttons, and both routes reach
' the same StartOption methods. Each of those opens a modal dialog and then copies the result into
' the bound table or grid row instead of reloading the list. SetData has to run before an add,
' because new rows go through Var_CurrentDataView. The program type decides whether the buttons or
' the function-key labels are shown.
Imports LorviLor
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Osnovno_MJESTA_IZDAVANJA_List

#Region "Class Variables"
    ''' <summary>
    ''' DefaultView of the bound table; the add path appends rows through it, so it stays Nothing
    ''' until SetData runs and an add before that ends in the error box.
    ''' </summary>
    Public Var_CurrentDataView As DataView
    ''' <summary>
    ''' Table the grid is bound to; adds, edits and deletes change only this in-memory copy, and the
    ''' list is never reloaded from the database here.
    ''' </summary>
    Public Var_CurrentDataTable As DataTable
#End Region


    ''' <summary>
    ''' Styling runs before the captions are set; an exception in either step is logged and
    ''' swallowed, so the form is still built with whatever was applied before the failure.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
            Exit Sub
        Catch ex As Exception
            mod_log_ErrorFileWrite("98225000" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' F5, F6 and F8 call the same methods as the Upis, Izmjena and Brisi buttons; F7 and F9 are
    ''' caught but do nothing.
    ''' </summary>
    Private Sub frm_Osnovno_MJESTA_IZDAVANJA_List_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Select Case e.KeyCode
                Case Keys.F5
                    StartOption_MJESTA_IZDAVANJA_UPIS()
                Case Keys.F6
                    StartOption_MJESTA_IZDAVANJA_IZMJENA()
                Case Keys.F8
                    StartOption_MJESTA_IZDAVANJA_BRISANJE()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    'MANUALNO OBRADJUJEM 
                    Me.DialogResult = DialogResult.OK
                Case Keys.F7

                Case Keys.F9


            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("98225001" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub

#Region "FORM BASIC FUNCTIONS"
    ''' <summary>
    ''' Copies shared caption strings into the controls; the window title and the headline both take
    ''' the same string.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_admin_listSmall_Caption_1_MJESTA_IZDAVANJA
            lbl_headline.Text = frm_admin_listSmall_Caption_1_MJESTA_IZDAVANJA
            lab_F_options_1.Text = frm_admin_listSmall_Foption_1
            lab_F_options_2.Text = frm_admin_listSmall_Foption_2
            UltraButton_Upis.Text = str_Btn_UNOS
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_Brisi.Text = str_Btn_BRISI
        Catch ex As Exception
            mod_log_ErrorFileWrite("98225002" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The grid is bound to the table itself, and a bound DataTable is listed through its
    ''' DefaultView, so rows added through Var_CurrentDataView show up in the grid at once.
    ''' </summary>
    Public Sub SetData(ByVal in_dtable As DataTable)
        Try
            Me.Var_CurrentDataTable = in_dtable
            Me.Var_CurrentDataView = Me.Var_CurrentDataTable.DefaultView
            Me.UltraGrid_Main.DataSource = Me.Var_CurrentDataTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("98225003" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to the form, headline, function-key labels, grid and all eight
    ''' buttons before deciding which of them stay visible.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)
            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Upis)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)
            ' In PC mode the grid fills the form, all eight buttons are hidden and the
            ' function-key labels are shown instead; in any other mode the buttons are shown and
            ' the labels hidden.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_Upis.Visible = False
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Brisi.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                Me.UltraButton_Upis.Visible = True
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Brisi.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("98225004" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub
#End Region

#Region "INITIALIZE GRID"
    ''' <summary>
    ''' Keeps the selection on the activated row, so the highlighted row is the ActiveRow that the
    ''' edit and delete paths read.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("98225005" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid binds its data: all columns are hidden and made read-only first, then
    ''' only the five columns passed below get a header, width and alignment.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 11
            ' Two header lines leave room for the two-line header built for the
            ' mi_vezano_ispis_string column.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "mi_id_pk", str_GridHeader_ID, "", 30, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "mi_oznaka", str_GridHeader_NAZIV, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "mi_note", str_GridHeader_OPIS, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            ' The boolean columns mi_vezano and mi_vezano_ispis are not passed here; their _string
            ' counterparts holding str_DA or str_NE are passed instead.
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "mi_vezano_string", str_GridHeader_VEZANA, "", 50, Infragistics.Win.HAlign.Center, Infragistics.Win.HAlign.Center, 3)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "mi_vezano_ispis_string", str_GridHeader_VEZANA & vbNewLine & str_GridHeader_ISPIS, "", 50, Infragistics.Win.HAlign.Center, Infragistics.Win.HAlign.Center, 4)
            ' Caption is the list title plus the row count, e.g. 12 rows gives the title followed
            ' by " 12"; the add and delete paths rebuild it, while edit leaves the count
            ' unchanged.
            Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_MJESTA_IZDAVANJA & " " & Me.UltraGrid_Main.Rows.Count

        Catch ex As Exception
            mod_log_ErrorFileWrite("98225006" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub
#End Region


#Region "NAVIGATION QTY, PAGE QTY"
    ''' <summary>
    ''' A single handler serves all four scroll buttons; the helper receives the clicked button's
    ''' Name and uses it to choose the move.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click

        Try
            Dim objBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, objBtn.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("98225007" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub
#End Region

#Region "MENU BUTTON PRESSED"
    ''' <summary>
    ''' Dispatch is by the control's Name string, so a button renamed in the designer drops silently
    ''' into Case Else.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Upis.Click, UltraButton_Izmjena.Click, UltraButton_Cancel.Click, UltraButton_Brisi.Click

        Try

            Dim objButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case objButton.Name
                Case "UltraButton_Upis"
                    StartOption_MJESTA_IZDAVANJA_UPIS()
                Case "UltraButton_Izmjena"
                    StartOption_MJESTA_IZDAVANJA_IZMJENA()
                Case "UltraButton_Brisi"
                    StartOption_MJESTA_IZDAVANJA_BRISANJE()
                Case "UltraButton_Cancel"
                    Me.DialogResult = DialogResult.Cancel
                Case Else

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("98225008" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Opens the item dialog in new-record mode with no object; this method makes no database call
    ''' and only mirrors the dialog's result into the table.
    ''' </summary>
    Public Sub StartOption_MJESTA_IZDAVANJA_UPIS()
        Try

            Dim frmX As New frm_Osnovno_MJESTA_IZDAVANJA_Item

            'pokrenut će se upis pozivom frmItem
            frmX.DisplayData(Nothing, Enum_DialogMode.VIEW_NEW)
            frmX.ShowDialog()

            ' Repaints the list and pumps pending messages once the modal dialog has closed,
            ' before the row is built.
            Me.Refresh()
            Application.DoEvents()

            ' Only OK adds a row; any other result leaves the table untouched.
            If frmX.DialogResult = DialogResult.OK Then
                'promijenjeni podaci u frmItem
                'treba se ponovo postaviti grid 
                'ovdje dodajem red u grid

                Dim ObjMI As cls_osn_MJESTO_IZDAVANJA_Item = frmX.CurObj

                ' AddNew returns a pending DataRowView that joins the table only when EndEdit is
                ' called below.
                Dim NewRow As DataRowView = Me.Var_CurrentDataView.AddNew

                NewRow("mi_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(ObjMI.ID)
                NewRow("mi_oznaka") = mod_convert_data_APP_To_DB_Get_TEXT(ObjMI.Oznaka)
                NewRow("mi_note") = mod_convert_data_APP_To_DB_Get_TEXT(ObjMI.Opis)
                NewRow("mi_vezano") = ObjMI.Vezano
                NewRow("mi_vezano_ispis") = ObjMI.Vezano_Ispis
                'Umjesto true koristim SELECT_DA promjenjivu
                If ObjMI.Vezano = True Then
                    NewRow("mi_vezano_string") = str_DA
                Else
                    NewRow("mi_vezano_string") = str_NE
                End If
                'Umjesto true koristim SELECT_DA promjenjivu
                If ObjMI.Vezano_Ispis = True Then
                    NewRow("mi_vezano_ispis_string") = str_DA
                Else
                    NewRow("mi_vezano_ispis_string") = str_NE
                End If

                NewRow.EndEdit()

                ' Finds the new row by its id and selects it.
                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "mi_id_pk", ObjMI.ID)

                Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_MJESTA_IZDAVANJA & " " & Me.UltraGrid_Main.Rows.Count

            End If
        Catch ex As Exception

            ' The error text passed to the message box comes from the helper applied to the
            ' exception text; the same exception is then also written to the error log.
            Dim str_ERR_message As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmError As New frm_Pub_MESSAGEBOX(str_ERR_message, Enum_MessageBox.MSG_ERROR)
            frmError.ShowDialog()
            mod_log_ErrorFileWrite("98225009" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing if there is no active row; otherwise the edited object is built from that row's
    ''' cells with the DB-to-app converters.
    ''' </summary>
    Public Sub StartOption_MJESTA_IZDAVANJA_IZMJENA()
        Try
            Dim AKT_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim frmX As New frm_Osnovno_MJESTA_IZDAVANJA_Item
            Dim ObjMI As New cls_osn_MJESTO_IZDAVANJA_Item

            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then

                AKT_Row = Me.UltraGrid_Main.ActiveRow

                ObjMI.ID = mod_convert_data_DB_To_APP_Get_INTEGER(AKT_Row.Cells("mi_id_pk").Value)
                ObjMI.Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(AKT_Row.Cells("mi_oznaka").Value)
                ObjMI.Opis = mod_convert_data_DB_To_APP_Get_TEXT(AKT_Row.Cells("mi_note").Value)
                ObjMI.Vezano = mod_convert_data_DB_To_APP_Get_BOOLEAN(AKT_Row.Cells("mi_vezano").Value)
                ObjMI.Vezano_Ispis = mod_convert_data_DB_To_APP_Get_BOOLEAN(AKT_Row.Cells("mi_vezano_ispis").Value)

                frmX.DisplayData(ObjMI, Enum_DialogMode.VIEW_EDIT)
                frmX.ShowDialog()

                Me.Refresh()
                Application.DoEvents()

                If frmX.DialogResult = DialogResult.OK Then
                    'promijenjeni podaci u frmItem
                    'treba se ponovo postaviti grid 
                    'dodajem akt red za prikaz
                    ObjMI = frmX.CurObj

                    ' Writes into the bound row's cells, including the id, then recomputes both
                    ' DA/NE display strings the same way as the add path.
                    AKT_Row.Cells("mi_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(ObjMI.ID)
                    AKT_Row.Cells("mi_oznaka").Value = mod_convert_data_APP_To_DB_Get_TEXT(ObjMI.Oznaka)
                    AKT_Row.Cells("mi_note").Value = mod_convert_data_APP_To_DB_Get_TEXT(ObjMI.Opis)
                    AKT_Row.Cells("mi_vezano").Value = ObjMI.Vezano
                    AKT_Row.Cells("mi_vezano_ispis").Value = ObjMI.Vezano_Ispis
                    'Umjesto true koristim SELECT_DA promjenjivu
                    If ObjMI.Vezano = True Then
                        AKT_Row.Cells("mi_vezano_string").Value = str_DA
                    Else
                        AKT_Row.Cells("mi_vezano_string").Value = str_NE
                    End If
                    'Umjesto true koristim SELECT_DA promjenjivu
                    If ObjMI.Vezano_Ispis = True Then
                        AKT_Row.Cells("mi_vezano_ispis_string").Value = str_DA
                    Else
                        AKT_Row.Cells("mi_vezano_ispis_string").Value = str_NE
                    End If

                    ' UpdateData commits the pending cell edits to the underlying DataTable, which
                    ' is needed before the row is selected by id.
                    Me.UltraGrid_Main.UpdateData()
                    mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "mi_id_pk", ObjMI.ID)
                    ' Scrolls the edited row into view in the first scroll region after it is
                    ' selected.
                    Me.UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(AKT_Row)

                End If
            End If

        Catch ex As Exception
            Dim str_ERR_message As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim frmError As New frm_Pub_MESSAGEBOX(str_ERR_message, Enum_MessageBox.MSG_ERROR)
            frmError.ShowDialog()
            mod_log_ErrorFileWrite("98225010" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing without an active row; if there is one, asks for confirmation and then deletes
    ''' in the database before removing the grid row.
    ''' </summary>
    Public Sub StartOption_MJESTA_IZDAVANJA_BRISANJE()
        Try

            Dim AKT_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim ID As Integer
            Dim sNAZIV As String
            Dim iActivRowIndex As Integer

            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then

                AKT_Row = Me.UltraGrid_Main.ActiveRow
                ' The index is saved before the row is deleted so a neighbouring row can be
                ' selected afterwards.
                iActivRowIndex = AKT_Row.Index

                ID = mod_convert_data_DB_To_APP_Get_INTEGER(AKT_Row.Cells("mi_id_pk").Value)
                sNAZIV = mod_convert_data_DB_To_APP_Get_TEXT(AKT_Row.Cells("mi_oznaka").Value)

                ' When this query returns rows, the detailed confirm dialog receives the dataset;
                ' when it returns none, a plain question is asked.
                Dim dsx As DataSet = var_DatabaseObject.DBase_DeleteInfo_MJESTA_IZDAVANJA(ID)

                If dsx.Tables(0).Rows.Count <> 0 Then

                    Dim frmAskDelete As New frm_Osn_DELETE_Ask

                    frmAskDelete.DisplayData(sNAZIV, Enum_Form_Data_DeleteAsk.MJESTA_IZDAVANJA, dsx)
                    frmAskDelete.ShowDialog()

                    ' Any answer other than OK leaves both database and grid unchanged.
                    If frmAskDelete.DialogResult <> DialogResult.OK Then Exit Sub
                Else


                    Dim frmP As New frm_Pub_MESSAGEBOX(str_frmMjestaIzdavanja_AskDelete, Enum_MessageBox.MSG_QUESTION)
                    frmP.ShowDialog()

                    If frmP.DialogResult <> DialogResult.OK Then Exit Sub
                End If

                Me.Refresh()
                Application.DoEvents()


                ' The database delete comes first; if it throws, the catch shows the error and the
                ' row stays in the grid.
                var_DatabaseObject.DBase_Delete_MJESTA_IZDAVANJA(ID)

                ' The False argument stops the grid from showing its own delete prompt, since
                ' confirmation was already asked.
                AKT_Row.Delete(False)


                ' Selects by the old position: deleting row 3 of 10 selects the row that moved up
                ' into position 3.
                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, iActivRowIndex)

                Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_MJESTA_IZDAVANJA & " " & Me.UltraGrid_Main.Rows.Count
            End If

        Catch ex As Exception

            Dim str_ERR_message As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim frmError As New frm_Pub_MESSAGEBOX(str_ERR_message, Enum_MessageBox.MSG_ERROR)
            frmError.ShowDialog()
            mod_log_ErrorFileWrite("98225011" & vbNewLine & ex.ToString)
            'prekidam daljnji rad, ispisan system message box sa porukom o grešci
            Exit Sub
        End Try
    End Sub

#End Region

End Class
