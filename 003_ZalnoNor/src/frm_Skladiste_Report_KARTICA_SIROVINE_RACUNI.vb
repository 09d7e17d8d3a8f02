' A dialog that lists the receipts in which one raw material was used, shown in an Infragistics
' grid with number, time, day, amount and used quantity. The constructor applies translated texts
' and skin styling, and picks either a keyboard layout (PC) or on-screen buttons. The caller then
' passes the table, the material name and the date to SetData. Enter or the details button loads
' the active row's receipt by its rz_id_pk key and shows it in a separate item form. Escape or
' Cancel closes the dialog with a Cancel result. Each method writes any exception to the error log
' with its own numeric code instead of showing it.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Skladiste_Report_KARTICA_SIROVINE_RACUNI

    'TABELA
    Dim Cur_DTable As DataTable

#Region "INIT"
    ''' <summary>
    ''' InitializeComponent must run first because the text and styling calls use the designer
    ''' controls. Display_GUI runs last so its per-program-type visibility overrides the designer
    ''' defaults.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()

            ' get all string for languages - translate
            SetAllStaticStrings()

            'Display_Gui
            Display_GUI()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32910900" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'KEY BOARD EVENTS
    Private Sub frm_karica_sirovine_racuni_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' F10 and F11 open the shared calculator and calendar modally. Setting DialogResult on
            ' Escape closes the form when it is shown as a modal dialog.
            Select Case e.KeyCode
                'SELECT ITEM  /     NOTSELECT THAT CAN BE CACELED
                Case Keys.Enter
                    StartOption_DETALJI_RACUNA()

                Case Keys.F10
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()

                Case Keys.Escape
                    Me.DialogResult = DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32910901" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Translate
    Public Sub SetAllStaticStrings()
        Try
            ' The window title and the headline label use the same translated string.
            Me.Text = frmManag_karticaRacuni_Headline
            Me.lbl_headline.Text = frmManag_karticaRacuni_Headline
            Me.lab_F_options.Text = frmManag_karticaRacuni_Fopt
            Me.UltraButton_Detalji.Text = str_Btn_DETALJI
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32910902" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'SET_All
    Public Sub SetData(ByVal In_DTable As DataTable, ByVal Sirovina_Name As String, ByVal in_Date As Date)
        Try
            ' Binding the table raises InitializeLayout, which hides every column except the five
            ' configured there.
            Cur_DTable = In_DTable

            Me.UltraGrid_Main.DataSource = Cur_DTable

            ' set labels
            Me.lbl_sirovina.Text = Sirovina_Name
            Me.lbl_nadnevak.Text = in_Date.ToString("dd.MM.yyyy")

            ' The caption shows the row count after binding, so a 12-row table gives the grid
            ' caption followed by ":  12".
            Me.UltraGrid_Main.Text = frmPregledi_GridCaption & ":  " & Me.UltraGrid_Main.Rows.Count

            ' With an empty table no row is activated. Otherwise the last row becomes active,
            ' which raises AfterRowActivate to select it, so Enter at once opens the last receipt.
            If Me.UltraGrid_Main.Rows.Count <> 0 Then
                Me.UltraGrid_Main.Rows(Me.UltraGrid_Main.Rows.Count - 1).Activated = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32910903" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'LOADGUI
    Private Sub Display_GUI()
        Try
            ' set back color
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' set labels
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_nadnevak)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sirovina)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            ' set linestyle for the grid
            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            ' set up/down/page/up/page down buttons
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Detalji)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            'PROGRAM TYPE SETTING PC / POS
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'set height for grid and dock
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                ' set btns unvisible
                Me.UltraButton_Detalji.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                'SET FOPTIONS
                Me.lab_F_options.Visible = True

            Else
                'SHOW BUTTONS FOR EACH STATIC OPTION
                Me.UltraButton_Detalji.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                'F Options
                Me.lab_F_options.Visible = False
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32910904" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "EVENTS MOUSE X AND KEYS"
    'AKTIVACIJA REDA  
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' set active row
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32910905" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GRID"
    'INIT LAYOUT FOR MAIN GRID
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' columns unvisible width editing 
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)


            ' set font size
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 12

            ' set appereance and visibility
            'index
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rz_broj_full", str_GridHeader_BROJ, "", 130, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rz_vrijeme", str_GridHeader_VRIJEME, "dd.MM.yyyy HH:mm", 110, HAlign.Left, HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rz_dan", str_GridHeader_NADNEVAK, "dd.MM.yyyy", 80, HAlign.Left, HAlign.Left, 2)

            ' "N2" shows the amount with two decimals and "N3" shows the quantity with three, so
            ' 1.5 appears as 1.500 in the current culture's format.
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rz_iznos", str_GridHeader_IZNOS, "N2", 80, HAlign.Right, HAlign.Right, 3)

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "UTROSENA_KOLICINA", str_GridHeader_UTROSAK_SIROVINE, "N3", 80, HAlign.Right, HAlign.Right, 4)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32910906" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "BTN OPTIONS UP DOWN"
    'BTN NAVIGATION
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            ' get btn sender
            Dim btnSender As Infragistics.Win.Misc.UltraButton = sender

            'navigate
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, btnSender.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32910907" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "OTHER OPTIONS"
    'FUNCTION CLICK
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Detalji.Click, UltraButton_Cancel.Click
        Try
            ' get sender btn
            Dim btnSender As Infragistics.Win.Misc.UltraButton = sender

            ' Dispatch is by the Name string, so the designer names must match these literals
            ' exactly.
            Select Case btnSender.Name

                Case "UltraButton_Detalji"
                    ' detalji racuna
                    StartOption_DETALJI_RACUNA()
                Case "UltraButton_Cancel"
                    ' set frm result to Cancel
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32910908" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_DETALJI_RACUNA()
        Try
            ' With no active row nothing happens. The receipt id is read from the rz_id_pk cell
            ' and the full receipt is loaded from the database. If no receipt is returned, no form
            ' is shown.
            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Dim Racun_ID As Integer = Me.UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value

                Dim Racun As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(Racun_ID)

                If Not Racun Is Nothing Then
                    ' Using disposes the detail form once its modal dialog closes, so a new
                    ' instance is made for each request.
                    Using Frm_Item As frm_Pregledi_RACUN_Item = New frm_Pregledi_RACUN_Item
                        Frm_Item.SetData(Racun)
                        Frm_Item.ShowDialog()
                    End Using
                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("32910909" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
