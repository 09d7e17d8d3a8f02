' Shows a list of SMJENA rows in a grid and lets the user add, edit or delete them, either with
' function keys or with on-screen buttons, depending on the program type. The constructor builds
' the controls, styles them and sets their texts. SetData must then be called, because add and
' delete read the bound data view through Var_CurObj. Add and edit open frm_Osnovno_SMJENE_Item as
' a modal dialog and copy its varCurSmjena back into the view or the grid row only when it returns
' OK. Delete asks for confirmation, deletes in the database, then removes the grid row; every
' handler logs its exceptions under its own code.
Option Explicit On
Option Strict On

Public Class frm_Osnovno_SMJENE_List

  ''' <summary>
  ''' Set only by SetData; its Lista_DView is both the grid's data source and the source of the row
  ''' count shown in the grid caption.
  ''' </summary>
  Private Var_CurObj As cls_osn_SMJENA_List

#Region " START FORM "

  ''' <summary>
  ''' InitializeComponent must run first, since Display_GUI and SetAllStaticStrings both work on the
  ''' controls it creates.
  ''' </summary>
  Public Sub New()
    Try
      InitializeComponent()

      Display_GUI()
      SetAllStaticStrings()

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503000" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' F5, F6 and F8 run the same actions as the add, edit and delete buttons, which is how those
  ''' actions stay reachable in PC mode, where the buttons are hidden.
  ''' </summary>
  Private Sub frm_Osn_Smjene_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    Try
      Select Case e.KeyCode
        Case Keys.F5
          StartOption_UNOS()
        Case Keys.F6
          StartOption_IZMJENA()
        Case Keys.F8
          StartOption_BRISANJE()
        Case Keys.F10
          memFrm_Calculator.ShowDialog()
        Case Keys.F11
          memFrm_Calendar.ShowDialog()
        Case Keys.Escape
          ' Escape closes the form with OK, while the Cancel button closes it with Cancel, so a
          ' caller checking DialogResult sees different values for the two ways out.
          Me.DialogResult = Windows.Forms.DialogResult.OK
      End Select

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503001" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Public Sub SetAllStaticStrings()
    Try
      Me.Text = frm_Osn_Smjene_List_MainLabel
      lbl_main.Text = frm_Osn_Smjene_List_MainLabel
      lbl_Description.Text = frm_Osn_Smjene_List_Description
      UltraButton_UPIS.Text = str_Btn_UNOS
      UltraButton_IZMJENA.Text = str_Btn_IZMJENA
      UltraButton_BRISI.Text = str_Btn_BRISANJE
      lab_F_options.Text = frm_Osn_Smjene_List_Foption

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503002" & vbNewLine & ex.ToString)
    End Try
  End Sub

  ''' <summary>
  ''' Binding the view fires the grid's InitializeLayout; the caption gets the row count appended,
  ''' e.g. a view with 3 rows gives the caption text followed by " 3".
  ''' </summary>
  Public Sub SetData(ByVal in_Obj As cls_osn_SMJENA_List)
    Try
      Var_CurObj = in_Obj

      UltraGrid_Main.DataSource = Var_CurObj.Lista_DView
      UltraGrid_Main.Text = frm_Osn_Smjene_List_gridCaption & " " & CStr(Var_CurObj.Lista_DView.Count)

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503003" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Private Sub Display_GUI()
    Try
      Me.BackColor = ObjSkin_FORMS.Form_BackColor

      SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
      SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Description)
      SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

      SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
      SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UPIS)
      SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IZMJENA)
      SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI)
      SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
      SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
      SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
      SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
      SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

      ' In PC mode the grid fills the form, all eight buttons are hidden and the F-key hint label
      ' is shown; in any other mode this is reversed.
      If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
        UltraGrid_Main.Dock = DockStyle.Fill

        UltraButton_UPIS.Visible = False
        UltraButton_IZMJENA.Visible = False
        UltraButton_BRISI.Visible = False
        UltraButton_Cancel.Visible = False

        UltraButton_page_up.Visible = False
        UltraButton_up.Visible = False
        UltraButton_down.Visible = False
        UltraButton_page_down.Visible = False

        lab_F_options.Visible = True

      Else
        UltraButton_UPIS.Visible = True
        UltraButton_IZMJENA.Visible = True
        UltraButton_BRISI.Visible = True
        UltraButton_Cancel.Visible = True

        UltraButton_page_up.Visible = True
        UltraButton_up.Visible = True
        UltraButton_down.Visible = True
        UltraButton_page_down.Visible = True

        lab_F_options.Visible = False

      End If

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503004" & vbNewLine & ex.ToString)
    End Try
  End Sub

#End Region


#Region " UltraGrid_Main "

  ''' <summary>
  ''' Selecting the active row keeps the highlight on the row the user moved to, whether by
  ''' keyboard, mouse or the navigation buttons.
  ''' </summary>
  Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
    Try
      UltraGrid_Main.ActiveRow.Selected = True

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503005" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
    Try

      ' Every column is first hidden and made read-only, so only the three columns set up below
      ' appear.
      mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
      ' Two header lines leave room for the time headers, which are built from two strings joined
      ' with vbNewLine.
      UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2

      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                       "sm_name",
                                       str_GridHeader_SMJENA,
                                       "",
                                       CStr(250),
                                       Infragistics.Win.HAlign.Left,
                                       Infragistics.Win.HAlign.Left,
                                       0)


      ' The "HH:mm" format shows a 24-hour time without seconds, so a value of 14:30:00 appears as
      ' 14:30.
      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                       "sm_start",
                                       str_GridHeader_POCETAK & vbNewLine & str_GridHeader_RADA,
                                       "HH:mm",
                                       CStr(110),
                                       Infragistics.Win.HAlign.Right,
                                       Infragistics.Win.HAlign.Right,
                                       1)


      mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                       "sm_end",
                                       str_GridHeader_KRAJ & vbNewLine & str_GridHeader_RADA,
                                       "HH:mm",
                                       CStr(110),
                                       Infragistics.Win.HAlign.Right,
                                       Infragistics.Win.HAlign.Right,
                                       2)


    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503006" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_up.Click
    Try
      Dim varBTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
      ' The helper receives the button's Name, not the button itself, so renaming a navigation
      ' button changes which move it makes.
      mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, varBTN.Name)

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503007" & vbNewLine & ex.ToString)
    End Try
  End Sub

#End Region


#Region " BUTTONS "

  Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_UPIS.Click, UltraButton_IZMJENA.Click, UltraButton_BRISI.Click, UltraButton_Cancel.Click
    Try
      Dim varBTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
      ' Dispatch goes by the control's Name string; a renamed button would match no case and do
      ' nothing.
      Select Case varBTN.Name
        Case "UltraButton_UPIS" : StartOption_UNOS()
        Case "UltraButton_IZMJENA" : StartOption_IZMJENA()
        Case "UltraButton_BRISI" : StartOption_BRISANJE()
        Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
      End Select

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503008" & vbNewLine & ex.ToString)
    End Try
  End Sub

  Public Sub StartOption_UNOS()
    Try
      Dim Form_obj As New frm_Osnovno_SMJENE_Item
      ' Passing Nothing with VIEW_NEW opens the item dialog with no existing row to show.
      Form_obj.SetData(Nothing, Enum_DialogMode.VIEW_NEW)
      Form_obj.ShowDialog()

      ' Repaints this form after the modal dialog closes, before the row is added.
      Me.Refresh()
      Application.DoEvents()

      If (Form_obj.DialogResult = Windows.Forms.DialogResult.OK) Then

        ' AddNew returns a pending DataRowView; the row only becomes part of the view once EndEdit
        ' commits it. Its values, including the key, come from the dialog's varCurSmjena.
        Dim CUR_ROW_VIEW As DataRowView = CType(Var_CurObj.Lista_DView.AddNew(), System.Data.DataRowView)
        CUR_ROW_VIEW.Item("sm_id_pk") = Form_obj.varCurSmjena.ID
        CUR_ROW_VIEW.Item("sm_name") = Form_obj.varCurSmjena.Naziv
        CUR_ROW_VIEW.Item("sm_start") = Form_obj.varCurSmjena.Vrijeme_Start
        CUR_ROW_VIEW.Item("sm_end") = Form_obj.varCurSmjena.Vrijeme_End
        CUR_ROW_VIEW.EndEdit()


        ' The new row is found by its key and selected, and the caption count is redone because
        ' the view grew by one.
        mod_ultra_grid_SelectRow(UltraGrid_Main, "sm_id_pk", CStr(Form_obj.varCurSmjena.ID))

        UltraGrid_Main.Text = frm_Osn_Smjene_List_gridCaption & " " & CStr(Var_CurObj.Lista_DView.Count)

      End If
      Form_obj.Dispose()
    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503009" & vbNewLine & ex.ToString)
      Dim msgB_Obj As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      msgB_Obj.ShowDialog()
    End Try
  End Sub

  Public Sub StartOption_IZMJENA()
    Try

      Dim CUR_ROW As Infragistics.Win.UltraWinGrid.UltraGridRow
      Dim Form_obj As New frm_Osnovno_SMJENE_Item
      ' The dialog works on a copy filled from the active row's cells through the conversion
      ' helpers, so the grid row stays unchanged unless the dialog returns OK.
      Dim curItem As New cls_osn_SMJENA_Item

      ' With no active row, nothing is shown and the unused dialog is just disposed.
      If (UltraGrid_Main.ActiveRow IsNot Nothing) Then

        CUR_ROW = UltraGrid_Main.ActiveRow

        curItem.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(CUR_ROW.Cells("sm_id_pk").Value))
        curItem.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(CUR_ROW.Cells("sm_name").Value)
        curItem.Vrijeme_Start = mod_convert_data_DB_To_APP_Get_DATE(CUR_ROW.Cells("sm_start").Value)
        curItem.Vrijeme_End = mod_convert_data_DB_To_APP_Get_DATE(CUR_ROW.Cells("sm_end").Value)

        Form_obj.SetData(curItem, Enum_DialogMode.VIEW_EDIT)
        Form_obj.ShowDialog()

        Me.Refresh()
        Application.DoEvents()

        If (Form_obj.DialogResult = Windows.Forms.DialogResult.OK) Then
          CUR_ROW.Cells("sm_id_pk").Value = Form_obj.varCurSmjena.ID
          CUR_ROW.Cells("sm_name").Value = Form_obj.varCurSmjena.Naziv
          CUR_ROW.Cells("sm_start").Value = Form_obj.varCurSmjena.Vrijeme_Start
          CUR_ROW.Cells("sm_end").Value = Form_obj.varCurSmjena.Vrijeme_End

          ' UpdateData commits the edited cell values to the bound data source.
          UltraGrid_Main.UpdateData()
          ' The row is looked up again by the key read before editing.
          mod_ultra_grid_SelectRow(UltraGrid_Main, "sm_id_pk", CStr(curItem.ID))

          ' Scrolls the edited row into view in the grid's first scroll region.
          UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(CUR_ROW)
        End If
      End If
      Form_obj.Dispose()

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503010" & vbNewLine & ex.ToString)
      Dim msgB_Obj As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      msgB_Obj.ShowDialog()
    End Try
  End Sub

  Public Sub StartOption_BRISANJE()
    Dim CUR_ROW As Infragistics.Win.UltraWinGrid.UltraGridRow
    Dim curItem As New cls_osn_SMJENA_Item

    Try
      If (UltraGrid_Main.ActiveRow IsNot Nothing) Then
        CUR_ROW = UltraGrid_Main.ActiveRow
        curItem.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(CUR_ROW.Cells("sm_id_pk").Value))

        Dim obj_MsgBox As New frm_Pub_MESSAGEBOX(frm_Osn_Smjene_List_AskDelete, Enum_MessageBox.MSG_QUESTION)
        obj_MsgBox.ShowDialog()

        ' Any answer other than OK leaves both the database and the grid untouched.
        If (obj_MsgBox.DialogResult <> Windows.Forms.DialogResult.OK) Then Exit Sub

        Me.Refresh()
        Application.DoEvents()

        ' The database delete runs before the grid row is removed; if it throws, the Catch logs
        ' and shows the error and the row stays in the grid.
        var_DatabaseObject.DBase_Delete_SMJENA(curItem.ID)

        ' The index is read before Delete, and Delete(False) removes the row without the grid's
        ' own confirmation prompt. The helper then selects by that same index, so after deleting
        ' index 2 of 5 rows, the row that was at index 3 and has moved up to 2 gets selected.
        Dim varNextIndex As Integer = CUR_ROW.Index
        CUR_ROW.Delete(False)
        mod_ultra_grid_SelectRow(UltraGrid_Main, varNextIndex)

        ' Recounts the view after the removal, so the caption shows one fewer row.
        UltraGrid_Main.Text = frm_Osn_Smjene_List_gridCaption & " " & CStr(Var_CurObj.Lista_DView.Count)
      End If

    Catch ex As Exception
      mod_LOG_ERRORS.mod_log_ErrorFileWrite("99503011" & vbNewLine & ex.ToString)
      Dim msgB_Obj As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      msgB_Obj.ShowDialog()
    End Try
  End Sub

#End Region


End Class
