''' <summary>
''' Shows the result rows of a storage analysis in a grid inside a dialog, and reports whether the
''' analysis found any rows. The constructor styles the controls and sets fixed captions. A caller
''' then passes the analysis object to SetData, which binds its result view to the grid, and the
''' grid's InitializeLayout handler then shows and styles four columns. On the PC program type the
''' touch navigation and cancel buttons are hidden and the F-key hint is shown; otherwise the
''' buttons stay visible and send paging through a shared grid helper. Escape or the cancel button
''' ends the dialog with Cancel, and each handler catches its exceptions and logs them with its own
''' numeric code.
''' </summary>
Public Class frm_Skladiste_Servis_ANALIZA_SKLADISTA

    ''' <summary>
    ''' Holds the analysis object last passed to SetData; it stays Nothing until SetData is called.
    ''' </summary>
    Public var_CurrentObj As cls_sklad_SERVIS_Analiza_Skladista


    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            Call Display_GUI()
            ' Display_GUI runs first so that colours and visibility are settled before the
            ' captions are written.
            Call SetAllStaticStrings()

            'i'm canceling border if any other object is slected sa treba meni ovakav gui
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If


        Catch ex As Exception
            ' Any failure during construction is logged, not thrown, so the form can still be
            ' created, perhaps only partly set up.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("547692000" & vbNewLine & ex.ToString)
        End Try

    End Sub


    Private Sub frm_Skladiste_Servis_ANALIZA_SKLADISTA_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' F10 and F11 open the shared calculator and calendar forms as modal dialogs over this
            ' one.
            If e.KeyCode = Keys.F10 Then
                'F10 - SHOW CALCULATOR
                Call memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                'F11 - SHOW CALENDAR
                Call memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.Escape Then
                ' Setting DialogResult closes the form when it was opened with ShowDialog and
                ' hands Cancel back to the caller.
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("547692001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            '02.11.2017 RADI VELIKA GRANICNIKA IZMJEĐU BUTONA PA SE DOBIJE TAKO VEĆA VISINA
            Dim varNoOfButtons As Integer = 4
            Dim varHeightTotal As Integer
            varHeightTotal = Me.Panel_Buttons_UpDown.Height

            Dim varHeightButton As Integer
            ' Splits the panel height among four buttons after three gaps are taken out. With a
            ' height of 400 and a gap of 10, (400 - 30) / 4 = 92.5, which Math.Round takes to the
            ' even value 92. The buttons then start at 0, 102, 204 and 306.
            varHeightButton = Math.Round((varHeightTotal - ((varNoOfButtons - 1) * var_RazmakIzmedjuBotuna)) / varNoOfButtons)

            Me.UltraButton_page_up.Height = varHeightButton
            Me.UltraButton_up.Height = varHeightButton
            Me.UltraButton_down.Height = varHeightButton
            Me.UltraButton_page_down.Height = varHeightButton

            Me.UltraButton_page_up.Location = New System.Drawing.Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New System.Drawing.Point(Me.UltraButton_up.Location.X, varHeightButton + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New System.Drawing.Point(Me.UltraButton_down.Location.X, (2 * varHeightButton) + (2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New System.Drawing.Point(Me.UltraButton_page_down.Location.X, (3 * varHeightButton) + (3 * var_RazmakIzmedjuBotuna))
            ' The last button takes whatever height is left, 400 - 306 = 94 in the example, so
            ' that rounding never leaves a strip at the bottom of the panel.
            Me.UltraButton_page_down.Height = varHeightTotal - Me.UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("547692002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_AnalizaSklad_Main
            Me.lbl_main.Text = frm_AnalizaSklad_Main
            ' The description stays empty until SetData decides between the OK text and the error
            ' text.
            Me.lbl_description.Text = ""
            Me.lab_F_options.Text = frm_AnalizaSklad_F_Options

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("547692003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(ByVal in_Obj As cls_sklad_SERVIS_Analiza_Skladista)
        Try
            Me.var_CurrentObj = in_Obj
            Me.UltraGrid_Main.DataSource = Me.var_CurrentObj.ResultList_DView
            ' The grid caption shows the row count, so it depends on the DataSource assignment
            ' just above. A Nothing argument fails on the previous line and is only logged.
            Me.UltraGrid_Main.Text = frmActivity_GrihCaption_NUMBER_OF_ITEMS & " " & Me.UltraGrid_Main.Rows.Count

            ' An empty result means the analysis found nothing, so the OK text and colour are
            ' shown. Any row at all turns the label to the error text and colour.
            If (Me.UltraGrid_Main.Rows.Count = 0) Then
                Me.lbl_description.Text = frm_AnalizaSklad_Description_OK
                Me.lbl_description.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                Me.lbl_description.Text = frm_AnalizaSklad_Description_ERROR
                Me.lbl_description.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("547692004" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Labels
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            'ULTRA GRID
            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            'ULTRA BUTTONS
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' The PC build relies on keyboard and mouse, so the touch paging panel and bottom
            ' buttons are hidden and the grid fills the form. The F-key hint label then tells the
            ' user about Escape, F10 and F11.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                Me.PanelMain2.Dock = DockStyle.Fill
                Me.UltraGrid_Main.Dock = DockStyle.Fill


                Me.Panel_Buttons_UpDown.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options.Visible = True
            Else
                ' On other program types the large on-screen buttons stand in for the keyboard, so
                ' the F-key hint is hidden.
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.lab_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("547692005" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the activated row makes SelectedRowAppearance apply to it. If there is no
            ' active row, the exception is logged.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("547692006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            '----------------------  GRID 
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Me.UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True


            ' Ordinary rows use the error foreground colour. The selected row reverses this, with
            ' the error colour as its background and black text.
            Me.UltraGrid_Main.DisplayLayout.Override.RowAppearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black

            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_UC.Labels_ForeColor_Error
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            'DEFAULTNI - sistemski Vis
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Objekt", str_GridHeader_OBJEKT, "", 80, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Name", str_GridHeader_NAZIV, "", 190, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Description", str_GridHeader_OPIS, "", 220, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "Note", str_GridHeader_NAPOMENA, "", 380, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("547692007" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            '----------- FUNCTION LOGISTIC --------------------------------------
            Dim objItem As Infragistics.Win.Misc.UltraButton
            objItem = CType(sender, Infragistics.Win.Misc.UltraButton)


            ' The button's Name is passed to the helper, which decides the direction from it, so
            ' renaming one of these buttons changes how navigation behaves.
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, objItem.Name)


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("547692008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            ' Does the same as the Escape key in the KeyDown handler.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("547692009" & vbNewLine & ex.ToString)
        End Try
    End Sub




End Class
