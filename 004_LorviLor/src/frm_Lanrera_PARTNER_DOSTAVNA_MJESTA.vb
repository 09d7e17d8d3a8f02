' A read-only dialog that shows one partner object's delivery-place table in an Infragistics grid,
' with four paging buttons and Cancel/Escape to close. The constructor builds the designer
' controls, applies localized texts and styling; SetData must then be called to bind the table,
' show the row count and select the last row. Binding fires InitializeLayout, which hides and
' locks all columns before setting ten named ones in a fixed order. Setup methods and event
' handlers log caught exceptions to the error file with a tag instead of rethrowing them.
Imports Infragistics.Win

''' <summary>
''' This dialog lists the rows of one cls_lanrera_PARTNER_DOSTAVNA_MJESTA object. Call SetData
''' after construction to fill the grid.
''' </summary>
Public Class frm_Lanrera_PARTNER_DOSTAVNA_MJESTA
    ''' <summary>
    ''' Holds the object passed to SetData; it stays Nothing until then, and the grid's source is
    ''' its DTable_Artikli_DOSTAVNA_MJESTA table.
    ''' </summary>
    Private CurObj As cls_lanrera_PARTNER_DOSTAVNA_MJESTA

    Public Sub New()
        MyBase.New()
        ' InitializeComponent must run before the other two calls because they touch
        ' designer-created controls; any exception skips the remaining steps and is discarded here
        ' without logging.
        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()
            SetAllStaticStrings()
            Display_GUI()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frm_DOSTAVNA_MJESTA_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    ' Setting DialogResult on a dialog shown modally closes it, so Escape behaves
                    ' the same as the Cancel button.
                    Me.DialogResult = DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("810003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'DESC: Set all text of all controls from lang file to any controls on the view
    Public Sub SetAllStaticStrings()
        Try
            ' The window title and the headline label use the same localized string.
            Me.Text = mod_language.str_Lanrera_Headline_ARTIKLI_DOSTAVNA_MJESTA
            Me.lbl_headline.Text = mod_language.str_Lanrera_Headline_ARTIKLI_DOSTAVNA_MJESTA
        Catch ex As Exception
            mod_log_ErrorFileWrite("840005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'DESC: Automatic set the GUI of forms
    Private Sub Display_GUI()
        Try
            Me.BackColor = Color.Black
            mod_gui.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            mod_gui.SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_grid_count)
            mod_gui.SET_GUI_FORMS_ULTRA_GRID_MAIN(Me.UltraGrid_Main)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
        Catch ex As Exception
            mod_log_ErrorFileWrite("840007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'DESC: set data of GRID
    Public Sub SetData(inObj As cls_lanrera_PARTNER_DOSTAVNA_MJESTA)
        Try
            ' If inObj is Nothing the next line throws, the error is logged and the grid keeps its
            ' previous source.
            CurObj = inObj
            ' Assigning DataSource raises the grid's InitializeLayout event, so the column layout
            ' below is applied at this point.
            Me.UltraGrid_Main.DataSource = CurObj.DTable_Artikli_DOSTAVNA_MJESTA
            ' The label shows the row count at binding time, e.g. 12 rows gives the localized
            ' prefix followed by " 12"; it does not update if rows change later.
            lbl_grid_count.Text = str_Lanrera_GRID_COUNT & " " & CurObj.DTable_Artikli_DOSTAVNA_MJESTA.Rows.Count
            mod_ultra_grid_SelectLastRow(UltraGrid_Main)
        Catch ex As Exception
            mod_log_ErrorFileWrite("frm_Lanrera_PARTNER_DOSTAVNA_MJESTA.SetData" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "FORM"

    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim BtnCount As Integer = 4
            Dim Panel_Height As Integer = Me.Panel_Buttons_UpDown.Height
            ' Splits the panel height among four buttons after removing three gaps. Example:
            ' height 201, gap 4 gives (201 - 12) / 4 = 47.25, and CInt rounds it to 47.
            Dim BtnHeight As Integer = CInt((Panel_Height - ((BtnCount - 1) * mod_config.PubVar_RazmakIzmedjuBotuna)) / BtnCount)

            Me.UltraButton_page_up.Height = BtnHeight
            Me.UltraButton_up.Height = BtnHeight
            Me.UltraButton_down.Height = BtnHeight
            Me.UltraButton_page_down.Height = BtnHeight

            ' Buttons are stacked at multiples of (height + gap); with height 47 and gap 4 they
            ' start at 0, 51, 102 and 153, keeping each button's X unchanged.
            Me.UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, BtnHeight + mod_config.PubVar_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * BtnHeight) + (2 * mod_config.PubVar_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * BtnHeight) + (3 * mod_config.PubVar_RazmakIzmedjuBotuna))
            ' Stretches the last button to the panel's bottom edge so rounding leaves no empty
            ' strip; in the example it becomes 201 - 153 = 48 high.
            Me.UltraButton_page_down.Height = Panel_Height - Me.UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("817328" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "GRID"

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the activated row visibly selected; if ActiveRow is Nothing the exception is
            ' logged.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("810021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Runs first so that every column starts hidden and non-editable before the calls
            ' below configure the named columns.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.False
            Me.UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 11
            Me.UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.Bold = DefaultableBoolean.False


            ' Each call passes the column key, localized header, an empty format, width, header
            ' and cell alignment, and an integer that runs 0 to 9 in listing order.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PARTNER", str_Lanrera_GridHeader_PARTNER, "", 70, HAlign.Left, HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PRIMATELJ", str_Lanrera_GridHeader_PRIMATELJ, "", 70, HAlign.Left, HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "NAZIV", str_Lanrera_GridHeader_NAZIV, "", 130, HAlign.Left, HAlign.Left, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ADRESA", str_Lanrera_GridHeader_ADRESA, "", 130, HAlign.Left, HAlign.Left, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "POSTA", str_Lanrera_GridHeader_POSTA, "", 50, HAlign.Right, HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "MJESTO", str_Lanrera_GridHeader_MJESTO, "", 70, HAlign.Right, HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "DJELATNOST", str_Lanrera_GridHeader_DJELATNOST, "", 70, HAlign.Right, HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KOMERCIJALIST", str_Lanrera_GridHeader_KOMERCIJALIST, "", 60, HAlign.Right, HAlign.Right, 7)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PLATIOC", str_Lanrera_GridHeader_PLATIOC, "", 100, HAlign.Right, HAlign.Right, 8)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "AUTORIZACIJA_OK", str_Lanrera_GridHeader_AUT_OK, "", 50, HAlign.Right, HAlign.Right, 9)

        Catch ex As Exception
            mod_log_ErrorFileWrite("810022" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

#Region "BUTTONS"

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            ' DirectCast is valid because only UltraButtons are wired to this handler; the helper
            ' is given the button's Name, so renaming a button in the designer changes what it
            ' does.
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("324663" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ' Only UltraButton_Cancel is wired, but dispatching on the name lets more buttons
            ' share this handler.
            Select Case btn.Name
                Case Is = "UltraButton_Cancel"
                    Me.DialogResult = DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("818923" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region
End Class
