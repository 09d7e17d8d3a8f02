' Shows the result of preparing a receipt (primka) export: a grid of rows from a
' cls_sklad_IZDAT_PRIMKA_Export, their error counts and the external connection name, and lets the
' user create the receipt in the external database when both error counts are zero. The
' constructor styles and labels the form, and the caller is expected to call SetData before
' showing it, because the Load handler recolours rows that SetData has already bound. Creation
' starts from F9 on PC or from the button on mobile. It confirms with the user, writes the
' receipt, logs an activity entry and closes the dialog with OK. Every handler catches its own
' exceptions and logs them under its own numeric code, so a log entry identifies the method that
' failed.
Imports Infragistics.Win

Public Class frm_Skladiste_IZDAT_PRIMKA_Export
#Region "Variables"
    ''' <summary>
    ''' Assigned only in SetData. The F9 handler and StartOption_KREIRANJE_PRIMKE dereference it, so
    ''' if SetData has not run first they throw, and the error is only logged.
    ''' </summary>
    Private CurObj As cls_sklad_IZDAT_PRIMKA_Export
#End Region

#Region "Constructor"
    ''' <summary>
    ''' InitializeComponent must run before Display_GUI and SetAllStaticStrings, because both of
    ''' those touch designer-created controls.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            ' This clears lbl_description and lab_F_options. SetData fills them later, so calling
            ' SetAllStaticStrings again after SetData would wipe the status texts.
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite(5597200 & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Form / Control Events"
    Private Sub frm_Skladiste_Izdatnica_Export_Info_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' This only has rows to colour if SetData bound the grid before the form was shown.
            RedisplayGridBasedOnValues()


        Catch ex As Exception
            mod_log_ErrorFileWrite(5597201 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Skladiste_Izdatnica_Export_Info_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            Select Case e.KeyCode
                Case Keys.F9
                    ' Creation is allowed only with no ingredient errors and no VAT errors, which
                    ' matches SetData hiding the create button in the error case. Both counts are
                    ' evaluated because And does not short-circuit.
                    If CurObj.Count_Error_SIROVINA = 0 And CurObj.Count_Error_PDV = 0 Then
                        StartOption_KREIRANJE_PRIMKE()
                    End If

                Case Keys.Escape
                    ' Setting DialogResult on a modal form closes it and returns Cancel to the
                    ' caller.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite(5597202 & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Local / Private Functions"

    ''' <summary>
    ''' Reads each row's STANJE_NAKON_RACUNA value, which stays readable even though
    ''' InitializeLayout hides that column. Rows with a negative value get the error colour and all
    ''' others the normal colour. For example, -2.5 is coloured as an error, while 0 and 3 are
    ''' coloured as normal. Both branches set the colour, so calling this again after the data
    ''' changes also resets rows that are no longer negative.
    ''' </summary>
    Public Sub RedisplayGridBasedOnValues()
        Try
            Dim cnt As Integer = Me.UltraGrid_Main.Rows.Count()
            Dim i As Integer
            Dim Stanje As Double
            For i = 0 To cnt - 1 Step 1
                Stanje = mod_convert_data_DB_To_APP_Get_DOUBLE(Me.UltraGrid_Main.Rows(i).Cells.Item("STANJE_NAKON_RACUNA").Value)
                If Stanje < 0 Then
                    Me.UltraGrid_Main.Rows(i).Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_Error_ForeColor
                Else
                    Me.UltraGrid_Main.Rows(i).Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
                End If
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite(5597203 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmSklad_ExportPrimkaInfo_Caption
            Me.lbl_main.Text = frmSklad_ExportPrimkaInfo_LblMain
            Me.lbl_description.Text = ""
            Me.lbl_stat_1.Text = frmSklad_ExportPrimkaInfo_LblStat_1
            Me.lbl_stat_2.Text = frmSklad_ExportPrimkaInfo_LblStat_2
            Me.lbl_stat_3.Text = frmSklad_ExportPrimkaInfo_LblStat_3
            Me.lbl_stat_4.Text = frmSklad_ExportPrimkaInfo_LblStat_4

            Me.UltraButton_KreiranjePrimke.Text = str_Btn_KREIRANJE_PRIMKE

            Me.lab_F_options.Text = ""

        Catch ex As Exception
            mod_log_ErrorFileWrite(5597204 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the export result to the grid and fills the summary labels. Depending on whether
    ''' either error count is non-zero, it chooses the OK or the ERROR description and key-hint
    ''' text.
    ''' </summary>
    Public Sub SetData(ByVal Inobj As cls_sklad_IZDAT_PRIMKA_Export)
        Try
            Me.CurObj = Inobj

            ' Assigning the DataSource makes the grid raise InitializeLayout, which sets which
            ' columns show and in what order.
            Me.UltraGrid_Main.DataSource = Inobj.ResultInfo_DTable

            'set data in form labels
            Me.lbl_uk_broj_sirovina.Text = Inobj.ResultInfo_DTable.Rows.Count
            Me.lbl_br_gresaka_sirovina.Text = Inobj.Count_Error_SIROVINA
            Me.lbl_br_gresaka_pdv.Text = Inobj.Count_Error_PDV
            Me.lbl_externi_sustav.Text = Inobj.DbObj_External.CONNECTION_NAME

            ' The labels are only switched to the error colour and never switched back, so they
            ' rely on the colour Display_GUI set beforehand.
            If Inobj.Count_Error_SIROVINA <> 0 Then Me.lbl_br_gresaka_sirovina.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            If Inobj.Count_Error_PDV <> 0 Then Me.lbl_br_gresaka_pdv.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

            If Inobj.Count_Error_SIROVINA = 0 And Inobj.Count_Error_PDV = 0 Then
                'OK
                Me.lbl_description.Text = frmSklad_ExportPrimkaInfo_Description_OK
                Me.lab_F_options.Text = frmSklad_ExportPrimkaInfo_FOption_OK
            Else
                'ima grešaka
                Me.lbl_description.Text = frmSklad_ExportPrimkaInfo_Description_ERROR
                Me.lab_F_options.Text = frmSklad_ExportPrimkaInfo_FOption_ERROR
                ' On mobile the button was made visible by Display_GUI, so here it stays visible
                ' only when there are no errors. On PC it is already hidden.
                Me.UltraButton_KreiranjePrimke.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite(5597205 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height between four stacked buttons with var_RazmakIzmedjuBotuna between
    ''' each pair. For example, height 430 with a gap of 10 gives (430-30)/4 = 100, with tops at 0,
    ''' 110, 220 and 330.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim VisinaButtonaNavigacije As Integer
            Dim VisinaPanelaNavigacije As Integer
            Dim BrojNavigBato As Integer
            BrojNavigBato = 4

            VisinaPanelaNavigacije = Me.Panel_Buttons_UpDown.Height
            ' CInt rounds the quotient. For height 433 with a gap of 10, 403/4 = 100.75 rounds to
            ' 101, giving tops of 0, 111, 222 and 333.
            VisinaButtonaNavigacije = CInt((VisinaPanelaNavigacije - ((BrojNavigBato - 1) * var_RazmakIzmedjuBotuna)) / BrojNavigBato)

            Me.UltraButton_page_up.Height = VisinaButtonaNavigacije
            Me.UltraButton_up.Height = VisinaButtonaNavigacije
            Me.UltraButton_down.Height = VisinaButtonaNavigacije
            Me.UltraButton_page_down.Height = VisinaButtonaNavigacije

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, VisinaButtonaNavigacije + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, ((2 * VisinaButtonaNavigacije)) + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, ((3 * VisinaButtonaNavigacije)) + 3 * var_RazmakIzmedjuBotuna)

            ' The last button is stretched or shrunk to reach the panel's bottom edge, absorbing
            ' the rounding. In the 433 example its height becomes 433-333 = 100.
            Me.UltraButton_page_down.Height = VisinaPanelaNavigacije - Me.UltraButton_page_down.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite(5597206 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then works out the receipt's number, inserts the whole receipt
    ''' through the external connection, records an activity entry and closes the dialog with OK.
    ''' Any exception stops the sequence, is logged, and leaves the dialog open with DialogResult
    ''' unchanged.
    ''' </summary>
    Public Sub StartOption_KREIRANJE_PRIMKE()
        Try

            Dim frmMsg As New frm_Pub_MESSAGEBOX(frmSklad_ExportPrimkaInfo_MagBox_Create_ASK, Enum_MessageBox.MSG_QUESTION)

            frmMsg.ShowDialog()
            ' Repaints the form and processes pending messages so the area under the closed
            ' message box is redrawn before the database work begins.
            Me.Refresh()
            Application.DoEvents()

            If frmMsg.DialogResult <> System.Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            'get redni broj primke
            Dim DbObj As New cls_db_DATABASE(Me.CurObj.DbObj_External)
            ' The initial receipt query runs on its own database object built from the same
            ' external connection as the later insert.
            Dim Primka_Info As cls_sklad_PRIMKA_MAIN_Item = DbObj.DBase_Skladiste_Get_PRIMKA_INIT

            ' When the returned receipt has no ingredient rows, its sequence number is used as it
            ' is; otherwise the next number, one higher, is used.
            If Primka_Info.SirovineList_DTable.Rows.Count = 0 Then
                Me.CurObj.Primka_External.RedniBrojUSistemu = Primka_Info.RedniBrojUSistemu

            Else
                Me.CurObj.Primka_External.RedniBrojUSistemu = Primka_Info.RedniBrojUSistemu + 1

            End If

            'insert PRIMKA_ALL
            Dim DbObj_INSERT As New cls_db_DATABASE(Me.CurObj.DbObj_External)

            ' The insert returns the receipt object that is kept afterwards, and its Broj and
            ' total are what the activity entry reports.
            Me.CurObj.Primka_External = DbObj_INSERT.DBase_Skladiste_Insert_PRIMKA_ALL(Me.CurObj.Primka_External)

            ' The total is formatted with two decimals and group separators, so 1234.5 becomes
            ' 1,234.50 under a culture that uses comma grouping.
            mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.SKLAD_PRIMKA_IZ_IZDATNICE, "Unos primke iz izdatnice", "Broj primke: " & Me.CurObj.Primka_External.Broj.ToString & ", Ukupno: " & Me.CurObj.Primka_External.Iznos_Count_Total.ToString("####,##0.00"))


            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            mod_log_ErrorFileWrite(5597207 & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Display Functions"

    ''' <summary>
    ''' Applies the shared skin to every control. It then chooses the layout from the licence's
    ''' program type: PC uses a full grid and the F-key hint label, while mobile uses on-screen
    ''' create, cancel and navigation buttons.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)

            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_1)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_2)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_3)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_4)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_uk_broj_sirovina)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_br_gresaka_sirovina)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_br_gresaka_pdv)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_externi_sustav)

            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_KreiranjePrimke)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'PC

                Me.UltraGrid_Main.Dock = DockStyle.Fill
                ' Hiding the panel also means its Resize handler no longer matters for layout on
                ' PC.
                Me.Panel_Buttons_UpDown.Visible = False
                Me.UltraButton_KreiranjePrimke.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options.Visible = True


            Else
                'MOBILE
                Me.UltraButton_KreiranjePrimke.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options.Visible = False

            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite(5597208 & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Control Events"

    ''' <summary>
    ''' Selecting the activated row keeps the highlight on the row the navigation buttons move to.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite(5597209 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Every column is hidden and made read-only first, so only the twelve columns
            ' configured below appear, in the order of their last argument (0 to 11).
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Me.UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False

            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            ' Two header lines fit the captions built with vbNewLine, such as the ingredient name
            ' followed by the original or external label.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_sifra_ORIG", str_GridHeader_SIROVINA & vbNewLine & str_GridHeader_SIFRA, "", 80, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_ime_ORIG", str_GridHeader_SIROVINA & vbNewLine & str_GridHeader_ORIG, "", 130, HAlign.Left, HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_ime_EXT", str_GridHeader_SIROVINA & vbNewLine & str_GridHeader_EKST, "", 130, HAlign.Left, HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "gpdv_name_ORIG", str_GridHeader_PDV_GRUPA & vbNewLine & str_GridHeader_ORIG, "", 100, HAlign.Left, HAlign.Left, 3)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "gpdv_name_EXT", str_GridHeader_PDV_GRUPA & vbNewLine & str_GridHeader_EKST, "", 100, HAlign.Left, HAlign.Left, 4)

            ' Quantity uses four decimals (N4), while prices and amounts use two (N2).
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "kolicina", str_GridHeader_KOLICINA_U_JMJ_1 & vbNewLine & str_GridHeader_KOLICINA_U_JMJ_2, "N4", 70, HAlign.Right, HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "cijena", str_GridHeader_CIJENA, "N2", 80, HAlign.Right, HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tot_pov_nak", str_GridHeader_POV_NAK, "N2", 70, HAlign.Right, HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tot_osnovica", str_GridHeader_OSNOVICA, "N2", 80, HAlign.Right, HAlign.Right, 8)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tot_pdv", str_GridHeader_PDV, "N2", 70, HAlign.Right, HAlign.Right, 9)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tot_ukupno", str_GridHeader_UKUPNO, "N2", 80, HAlign.Right, HAlign.Right, 10)


            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "STATUS", str_GridHeader_STATUS, "", 80, HAlign.Right, HAlign.Right, 11)

        Catch ex As Exception
            mod_log_ErrorFileWrite(5597210 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_page_up.Click
        Try

            ' The cast expects only UltraButton senders, which holds for the four events this
            ' handler is wired to.
            Dim NavButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Only the button's Name is passed, so the helper can tell the four buttons apart by
            ' their names alone.
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, NavButton.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite(5597211 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_KreiranjePrimke_Click(sender As Object, e As EventArgs) Handles UltraButton_KreiranjePrimke.Click
        Try
            ' Unlike the F9 path, this does not check the error counts; it relies on SetData
            ' having hidden the button when there are errors.
            StartOption_KREIRANJE_PRIMKE()
        Catch ex As Exception
            mod_log_ErrorFileWrite(5597212 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite(5597213 & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


End Class
