''' <summary>
''' A modal picker that lists predefined messages in an Infragistics grid and hands the choice back
''' through DialogResult and sel_Row. The caller passes a table to SetData, which binds its default
''' view sorted by Nar_Index, and the grid's InitializeLayout then configures the visible Nar_Poruka
''' column. Enter or OK return OK only when a row is active, Escape or Cancel return Cancel, and F6
''' or the manual-entry button return Retry without setting sel_Row. The constructor applies the
''' localized text first and then the layout, which in PC mode swaps the touch buttons for the F-key
''' hint label.
''' </summary>
Public Class frm_Konobar_OPCIJE_NARUDZBE_PREDEF_PORUKE
    Public Var_Current_DTable As DataTable
    Public Var_Current_DView As DataView
    ''' <summary>
    ''' Holds the grid row the user confirmed; it is only assigned on the OK paths, so callers
    ''' should read it only when the dialog returned OK.
    ''' </summary>
    Public sel_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
    ''' <summary>
    ''' InitializeComponent must run first, because both following steps write to designer controls
    ''' that do not exist before it.
    ''' </summary>
    Public Sub New()

        Try
            InitializeComponent()

            ' LOAD ALL THE STRINGS AS THE CURRENT LANGUAGE IN APP
            SetAllStaticStrings()

            ' DISPLAY GUI
            Display_GUI()

        Catch ex As Exception
            ' Failures are only logged under a fixed code and not rethrown, so the caller still
            ' gets a form that may be partly set up.
            mod_log_ErrorFileWrite("768999000" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Setting DialogResult on a form shown modally closes it, so each key below ends the dialog
    ''' except Enter with no active row.
    ''' </summary>
    Private Sub frm_Pub_LIST_SELECT_MEDIUM_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    ' ODABERI TRENUTNI RECORD
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then

                        sel_Row = UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK

                    End If
                ' F6 gives the same Retry result as the manual-entry button, so keyboard users can
                ' reach the same path.
                Case Keys.F6
                    Me.DialogResult = Windows.Forms.DialogResult.Retry
                Case Keys.Escape
                    ' IZLAZ
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("768999001" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Must be called before the form is shown, since the grid has no data source until this runs.
    ''' </summary>
    Public Sub SetData(in_LIST As DataTable)

        Try
            Me.Var_Current_DTable = in_LIST
            ' DefaultView belongs to the table itself, so the sort applied below also affects any
            ' other code reading that table's default view.
            Me.Var_Current_DView = Me.Var_Current_DTable.DefaultView

            ' DEFINITIF SORTMODE
            Me.Var_Current_DView.Sort = "Nar_Index"


            ' Binding here raises InitializeLayout, so column setup happens before the row count
            ' below is read.
            UltraGrid_Main.DataSource = Var_Current_DView


            ' SET TEXT
            UltraGrid_Main.Text = str_frm_SelListMedium_BROJ_STAVCI_U_LISTI & " " & CStr(UltraGrid_Main.Rows.Count)
        Catch ex As Exception
            mod_log_ErrorFileWrite("768999002" & vbCrLf & ex.ToString)
        End Try

    End Sub
    Public Sub SetAllStaticStrings()
        Try
            ' The same headline string serves as both the window caption and the main label.
            Me.Text = str_frm_PredefiranePoruke_HEADLINE
            lbl_main.Text = str_frm_PredefiranePoruke_HEADLINE
            lab_F_options.Text = str_frm_PredefiranePoruke_Foptions
            UltraButton_Rucni_Unos.Text = str_Btn_RUCNI_UNOS
        Catch ex As Exception
            mod_log_ErrorFileWrite("768999003" & vbCrLf & ex.ToString)
        End Try

    End Sub
    Private Sub Display_GUI()

        Try

            ' SET BACK COLOR
            Me.BackColor = ObjSkin_FORMS.Form_BackColor




            ' SET COLORS AND FONTS OF ALL SCREEN ITEMS
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_main)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)


            ' GRID 1
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            ' BUTTONS 
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Rucni_Unos)



            ' PC mode lets the grid fill the form and relies on the keyboard shortcuts shown in
            ' the F-options label. Other modes keep the on-screen buttons for touch navigation and
            ' hide that label.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' PROMJENA GRAPHICAL USER INTERFACEA JER JE PC
                UltraGrid_Main.Dock = DockStyle.Fill

                ' BUTTONS
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                UltraButton_Rucni_Unos.Visible = False

                ' F- options label
                lab_F_options.Visible = True

            Else


                ' BUTTONS
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                UltraButton_Rucni_Unos.Visible = True


                ' F Options label
                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("768999004" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Public Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' If no row is active, this line throws, and the error is logged rather than shown.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("768999005" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Runs whenever the grid is bound, so every column is first reset through the helper before
    ''' Nar_Poruka is given its header, its width of 200 and left alignment.
    ''' </summary>
    Public Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            ' SET ALL COLUMS AS A INVISIBLE
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)


            ' SET FONT SIZE 
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 16

            ' SET APPEREANCE OF COLUMNS 
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Nar_Poruka", str_GridHeader_PREDEFINIRANA_PORUKA, "", CStr(200), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)

        Catch ex As Exception
            mod_log_ErrorFileWrite("768999006" & vbCrLf & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' The helper chooses the scroll direction from the button's Name, so renaming any of these
    ''' four buttons changes what it does.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_up.Click
        Try

            ' MAIN PROC FOR NAVIGATION
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CType(sender, Infragistics.Win.Misc.UltraButton).Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("768999007" & vbCrLf & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click, UltraButton_Cancel.Click, UltraButton_Rucni_Unos.Click
        Try

            Dim btn_name As String

            ' IME OBJEKTA
            btn_name = CType(sender, Infragistics.Win.Misc.UltraButton).Name

            ' Buttons are matched by their designer Name strings, so a renamed button falls
            ' through every case and does nothing.
            Select Case btn_name
                Case "UltraButton_Rucni_Unos"
                    Me.DialogResult = Windows.Forms.DialogResult.Retry
                Case "UltraButton_OK"

                    ' ODABERI TRENUTNI RECORD
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then

                        sel_Row = UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK

                    End If

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("768999008" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
