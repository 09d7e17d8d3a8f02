''' <summary>
''' Shows a read-only grid bound to a data table supplied by the caller, with the DUG, POT and SALDO
''' totals above it, four grid navigation buttons beside it and a cancel button. The constructor
''' builds the designer controls, fills the captions and applies the shared styling. The caller must
''' then pass an object to SetData, which writes the totals, binds the grid and selects its last
''' row. Binding the grid raises InitializeLayout, which arranges the columns. Escape and the cancel
''' button both close the form by returning Cancel. Every handler except the constructor writes
''' caught exceptions to the error log under its own code instead of rethrowing.
''' </summary>
Public Class frm_Lanrera_PARTNER_IOS

    ''' <summary>
    ''' Set by SetData. Within this form, only SetData reads it back.
    ''' </summary>
    Private CurObj As cls_lanrera_PARTNER_IOS


#Region "INIT-Functions"


    Public Sub New()
        ' An exception anywhere in setup is caught and discarded without logging, so the caller
        ' still gets a form, possibly only partly styled.
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            SetAllStaticStrings()

            ' Styling works on controls that InitializeComponent creates, so it has to run after
            ' that call.
            Display_GUI()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frm_IOS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Select Case e.KeyCode
                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller. Other keys are ignored.
                Case Keys.Escape

                   DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_public.mod_log_ErrorFileWrite("810003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' The same headline string serves as both the window title and the headline label.
            Me.Text = str_Lanrera_Headline_PARTNER_IOS
            lbl_headline.Text = str_Lanrera_Headline_PARTNER_IOS
            lbl_stat_dug.Text = str_Lanrera_PT_DUG
            lbl_stat_pot.Text = str_Lanrera_PT_POTRAZIVANJE
            lbl_stat_saldo.Text = str_Lanrera_PT_SALDO


        Catch ex As Exception
            mod_public.mod_log_ErrorFileWrite("840005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            ' The shared helpers below style the headline, the count label, the grid and all five
            ' buttons.
            Me.BackColor = Color.Black

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_grid_count)

            SET_GUI_FORMS_ULTRA_GRID_MAIN(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
        
        Catch ex As Exception
            mod_public.mod_log_ErrorFileWrite("840007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(inObj As cls_lanrera_PARTNER_IOS)

        Try

            CurObj = inObj

            ' The custom format always shows at least one integer digit, two decimals and group
            ' separators. For example, 1234567.5 becomes 1,234,567.50 under a culture that groups
            ' with commas. If inObj is Nothing, this line throws and the error is logged. The
            ' labels and grid then keep their earlier content.
            lbl_dug.Text = CurObj.Total_DUG.ToString("####,##0.00")
            lbl_pot.Text = CurObj.Total_POT.ToString("####,##0.00")
            lbl_saldo.Text = CurObj.Total_SALDO.ToString("####,##0.00")


            ' Assigning the data source raises InitializeLayout, which lays out the columns before
            ' the count is written.
            UltraGrid_Main.DataSource = CurObj.DTable_IOS
            ' The count caption is the shared text, a space and the table's row count, e.g. 12
            ' rows gives the text followed by " 12".
            lbl_grid_count.Text = str_Lanrera_GRID_COUNT + " " & CurObj.DTable_IOS.Rows.Count


            ' This runs after binding, so the grid already has rows to choose from.
            mod_ultra_grid_SelectLastRow(UltraGrid_Main)

        Catch ex As Exception
            mod_public.mod_log_ErrorFileWrite("frm_Lanrera_PARTNER_IOS.SetData" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ' Four buttons share the panel height, separated by three gaps of
            ' PubVar_RazmakIzmedjuBotuna.
            Dim BrojVelikihBUtona As Integer = 4


            Dim VisinaPanela As Integer = Panel_Buttons_UpDown.Height

            ' The / operator gives a Double, which is rounded when stored in the Integer. With a
            ' 400 height and a gap of 5: (400 - 15) / 4 = 96.25, stored as 96. The buttons then
            ' sit at Y 0, 101, 202 and 303.
            Dim VisinaJednogBotuna As Integer = (VisinaPanela - (BrojVelikihBUtona - 1) * PubVar_RazmakIzmedjuBotuna) / BrojVelikihBUtona

            UltraButton_page_up.Height = VisinaJednogBotuna
            UltraButton_up.Height = VisinaJednogBotuna
            UltraButton_down.Height = VisinaJednogBotuna
            UltraButton_page_down.Height = VisinaJednogBotuna


            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, VisinaJednogBotuna + PubVar_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * (VisinaJednogBotuna + PubVar_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * (VisinaJednogBotuna + PubVar_RazmakIzmedjuBotuna))
            ' The last button is stretched to the panel's bottom edge to absorb the rounding loss.
            ' In the example above its height becomes 400 - 303 = 97 instead of 96.
            UltraButton_page_down.Height = VisinaPanela - UltraButton_page_down.Location.Y


        Catch ex As Exception
            mod_public.mod_log_ErrorFileWrite("817328" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the activated row keeps the selection in step with the row the navigation
            ' buttons move to. If no row is active, the exception is logged.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_public.mod_log_ErrorFileWrite("810021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' This helper runs on the whole grid before the per-column calls. Its settings stay on
            ' every column the ten calls below do not name.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            ' The arguments are the column key, header caption, format, width, two alignments and
            ' the position 0 to 9. The format is empty for text columns, dd.MM.yyyy for the three
            ' dates and N2 for the three amounts. N2 shows 1234.5 as 1,234.50.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KONTO", str_Lanrera_GridHeader_KONTO, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "PARTNER", str_Lanrera_GridHeader_PARTNER, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "BROJ_RACUNA", str_Lanrera_GridHeader_BROJ_RACUNA, "", 120, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "OPIS", str_Lanrera_GridHeader_OPIS, "", 120, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)


            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "var_DATUM_RACUNA", str_Lanrera_GridHeader_DAT_RACUNA, "dd.MM.yyyy", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "var_DATUM_DOSPJECA", str_Lanrera_GridHeader_DAT_DOSPJECA, "dd.MM.yyyy", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "var_DATUM_ZADNJE_UPLATE", str_Lanrera_GridHeader_R_DAT_ZAD_UPL, "dd.MM.yyyy", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "var_DUG", str_Lanrera_GridHeader_DUG, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "var_POT", str_Lanrera_GridHeader_POT, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "var_SALDO", str_Lanrera_GridHeader_SALDO, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)

            ' These lines override the band-wide font sizes of 9 and 10 for single columns. If a
            ' key is missing from the bound table, the lookup throws, and the remaining lines are
            ' skipped after the error is logged.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OPIS").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("var_DUG").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("var_POT").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("var_SALDO").CellAppearance.FontData.SizeInPoints = 12

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("var_DUG").CellAppearance.ForeColor = Color.White
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("var_POT").CellAppearance.ForeColor = Color.White
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("var_SALDO").CellAppearance.ForeColor = Color.White



        Catch ex As Exception
            mod_public.mod_log_ErrorFileWrite("810022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_up.Click
        Try
            Dim curBtn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' The helper receives only the button's Name, so renaming a navigation button in the
            ' designer changes what it does.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, curBtn.Name)
        Catch ex As Exception
            mod_public.mod_log_ErrorFileWrite("324663" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Dim curBtn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' Buttons are told apart by Name. Only UltraButton_Cancel has a case, so any other
            ' name does nothing.
            Select Case curBtn.Name
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                

            End Select
        Catch ex As Exception
            mod_public.mod_log_ErrorFileWrite("818923" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
