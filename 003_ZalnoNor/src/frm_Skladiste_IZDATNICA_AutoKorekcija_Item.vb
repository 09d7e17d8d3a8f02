' Displays a document object handed in through SetData: its header fields, a grid bound to the
' object's DataView of line items, and three rows of totals (existing, new and difference).
' SetData must run before any sort or correction, because Apply_GridListSort and
' StartOption_AUTO_KOREKCIJA both work on the stored object. A sort choice is picked from a table
' built here, written back to the object's SortBy_Index and applied to the DataView, and then rows
' are recoloured by whether their difference is zero. Confirming the correction converts the
' object, passes it to the database update and closes the form with OK. Function keys and
' on-screen buttons reach the same actions.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' Holds the document in Current_Obj, which starts as Nothing and is set only by SetData, so every
''' method that touches it fails into its Catch until SetData has run.
''' </summary>
Public Class frm_Skladiste_IZDATNICA_AutoKorekcija_Item

    ' DATA
    Private Current_Obj As cls_sklad_IZDATNICA_AutoKorekcija_Item

    ''' <summary>
    ''' Styling runs before the texts are loaded, and the border style is picked last from the
    ''' toolbar configuration flag.
    ''' </summary>
    Public Sub New()
        Try

            ' This call is required by the designer.
            Me.InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()

            ' With the toolbar flag on, the form keeps a fixed single border; otherwise it is
            ' borderless and can be closed only through the keys or buttons handled below.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            ' Any exception here is only logged, so the form may still appear with part of its
            ' styling or texts unset.
            Call mod_log_ErrorFileWrite("63915000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps F2 to the sort dialog and F5 to the automatic correction, the same routines the
    ''' on-screen buttons call, so both input paths behave the same way.
    ''' </summary>
    Private Sub frm_Skladiste_IZDATNICA_AutoKorekcija_Item_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F2

                    Call StartOption_REDOSLIJED()

                Case Windows.Forms.Keys.F5

                    Call StartOption_AUTO_KOREKCIJA()

                Case Windows.Forms.Keys.F10
                    'Calculator
                    memFrm_Calculator.ShowDialog()

                Case Windows.Forms.Keys.F11
                    'Calendar
                    memFrm_Calendar.ShowDialog()

                Case Windows.Forms.Keys.Escape
                    ' Setting DialogResult to Cancel ends a form shown with ShowDialog without any
                    ' database write.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the shared localized strings into the captions; the window title and the main
    ''' headline use the same string.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Skladiste_IZDATNICA_AutoKorekcija_Item_LblMain

            lbl_main.Text = frm_Skladiste_IZDATNICA_AutoKorekcija_Item_LblMain
            lbl_description.Text = frm_Skladiste_IZDATNICA_AutoKorekcija_Item_LblDescriptin

            lbl_Stat_1.Text = str_PT_BROJ_IZDATNICE
            lbl_Stat_2.Text = str_PT_UDALJENA_LOKACIJA

            lbl_Stat_3.Text = str_PT_NADNEVAK_IZDATNICE
            lbl_Stat_4.Text = str_PT_OPIS_IZDATNICE
            lbl_Stat_5.Text = str_PT_NAPOMENA

            lbl_Stat_6.Text = str_PT_POV_NAK
            lbl_Stat_7.Text = str_PT_OSNOVICA
            lbl_Stat_8.Text = str_PT_PDV
            lbl_Stat_9.Text = str_PT_UKUPNO
            lbl_Stat_10.Text = str_PT_UKUPNO_ZA_IZDATNICU
            lbl_Stat_11.Text = str_PT_UKUPNO_NOVE_VRIJEDNOSTI
            lbl_Stat_12.Text = str_PT_UKUPNO_RAZLIKA

            lab_F_options.Text = frm_Skladiste_IZDATNICA_AutoKorekcija_Item__Fopt

            UltraButton_AutoKorekcija.Text = str_Btn_AUTOMATSKA_KOREKCIJA
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' InObj and Current_Obj refer to the same object, so the sort index written through InObj is
    ''' the one Apply_GridListSort reads.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_sklad_IZDATNICA_AutoKorekcija_Item)
        Try
            Current_Obj = InObj

            ' The grid must be bound before the sort is applied, because Apply_GridListSort counts
            ' and recolours the grid's rows.
            UltraGrid_Main.DataSource = Current_Obj.SirovineList_DView

            'Display Data - HEADER
            InObj.SortBy_Index = 1
            ' Index 1 selects ordering by the sysk_name column, which makes that the default order
            ' every time data is loaded.
            Call Apply_GridListSort()

            'SIROVINE LIST - TOTAL 
            ' broj dokumenta
            lbl_broj.Text = Current_Obj.Broj

            lbl_mjesto_otpreme.Text = Current_Obj.MjestoOtpremeName
            lbl_mjesto_otpreme_id.Text = Current_Obj.MjestoOtpremeID

            'datum
            If Current_Obj.Time.Year = 1 Then
                lbl_datum.Text = ""
            Else
                lbl_datum.Text = Current_Obj.Time.ToString("dd.MM.yyyy")
            End If

            'opis
            lbl_opis.Text = Current_Obj.Opis

            'napomena
            lbl_napomena.Text = Current_Obj.Napomena

            'TOTAL POSTOJECE VRIJEDNOSTI
            lbl_Count_POV_NAK.Text = Current_Obj.Count_POV_NAK.ToString("####,##0.00")
            ' The format keeps two decimals and groups thousands, so 1234.5 shows as 1,234.50
            ' where the culture uses a comma for grouping and a dot for decimals; the separators
            ' follow the current culture.
            lbl_Count_OSNOVICA.Text = Current_Obj.Count_OSNOVICA.ToString("####,##0.00")
            lbl_Count_PDV.Text = Current_Obj.Count_PDV.ToString("####,##0.00")
            lbl_Count_TOTAL.Text = Current_Obj.Count_TOTAL.ToString("####,##0.00")

            'TOTAL NOVE VRIJEDNOSTI
            lbl_Count_New_POV_NAK.Text = Current_Obj.Count_NEW_POV_NAK.ToString("####,##0.00")
            lbl_Count_New_OSNOVICA.Text = Current_Obj.Count_NEW_OSNOVICA.ToString("####,##0.00")
            lbl_Count_New_PDV.Text = Current_Obj.Count_NEW_PDV.ToString("####,##0.00")
            lbl_Count_New_TOTAL.Text = Current_Obj.Count_NEW_TOTAL.ToString("####,##0.00")

            'RAZLIKE VRIJEDNOSTI
            lbl_Count_Diff_POV_NAK.Text = Current_Obj.Count_DIFF_POV_NAK.ToString("####,##0.00")
            lbl_Count_Diff_OSNOVICA.Text = Current_Obj.Count_DIFF_OSNOVICA.ToString("####,##0.00")
            lbl_Count_Diff_PDV.Text = Current_Obj.Count_DIFF_PDV.ToString("####,##0.00")
            lbl_Count_Diff_TOTAL.Text = Current_Obj.Count_DIFF_TOTAL.ToString("####,##0.00")

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#Region "REDOSLIJED - CODE"

    ''' <summary>
    ''' Builds the choices for the sort dialog; each SortIndex must equal a Case in
    ''' Apply_GridListSort, and StartOption_REDOSLIJED reads the chosen value back by the column
    ''' name "SortIndex".
    ''' </summary>
    Public Function CreateSortBy_Datatable() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        dt.Columns.Add("SortByName", Type.GetType("System.String")) 'dodam kolonu koja sadrzi ime
        dt.Rows.Add(0, str_SortBy_NAZIV_SIROVINE)
        dt.Rows.Add(1, str_SortBy_KATEGORIJA)
        dt.Rows.Add(2, str_SortBy_GRUPA)
        dt.Rows.Add(3, str_SortBy_CIJENA)
        dt.Rows.Add(4, str_SortBy_KOLICINA)
        dt.Rows.Add(5, str_SortBy_IZNOS)
        ' RAZLIKA
        dt.Rows.Add(6, str_SortBy_RAZLIKA)


        Return dt
    End Function

    ''' <summary>
    ''' Sets the DataView sort column and the caption text from SortBy_Index; an index with no
    ''' matching Case leaves the previous sort and description unchanged.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try
            'Sortiraj DataView
            Select Case Current_Obj.SortBy_Index
                Case 0
                    Current_Obj.SirovineList_DView.Sort = "si_ime"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV_SIROVINE
                Case 1
                    Current_Obj.SirovineList_DView.Sort = "sysk_name"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA
                Case 2
                    Current_Obj.SirovineList_DView.Sort = "gs_name"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA
                Case 3
                    Current_Obj.SirovineList_DView.Sort = "is_cijena"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_CIJENA
                Case 4
                    Current_Obj.SirovineList_DView.Sort = "is_kolicina"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KOLICINA
                Case 5
                    Current_Obj.SirovineList_DView.Sort = "is_tot_ukupno"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS

                    ' RAZLIKA
                Case 6
                    Current_Obj.SirovineList_DView.Sort = "is_tot_ukupno_DIFF"
                    Current_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_RAZLIKA

            End Select


            'odradi ponovni REFRESH ROWS da prikaze prema sortiranom dataview-u
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                ' After the DataView reorders, the active row may sit elsewhere, so it is scrolled
                ' back into view; with no active row this step is skipped.
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
            End If

            'Postavi tekst da se vidi
            UltraGrid_Main.Text = Current_Obj.SortBy_Description & "      " & str_PT_BROJ_STAVKI_U_LISTI & " " & UltraGrid_Main.Rows.Count

            ' Recolouring runs after every sort so that row colours again follow each line's
            ' difference value.
            Call UltraGrid_Main_ReDisplay_RowsColor_BasedOnValues()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "PRIVATE FUNCTIONS"


    ''' <summary>
    ''' Applies the shared skin to every label, the grid and the buttons, then sets visibility by
    ''' program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'GUI - labels
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_description)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_5)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_6)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_7)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_8)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_9)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_10)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_11)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Stat_12)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_broj)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_datum)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_opis)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_napomena)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Count_POV_NAK)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Count_OSNOVICA)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Count_PDV)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_Count_TOTAL)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Count_New_POV_NAK)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Count_New_OSNOVICA)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Count_New_PDV)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_Count_New_TOTAL)


            ' The three groups of total labels get three styles: static for existing values, main
            ' for new ones and error for differences.
            Call SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Diff_POV_NAK)
            Call SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Diff_OSNOVICA)
            Call SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Diff_PDV)
            Call SET_GUI_FORMS_LABEL_ERROR(lbl_Count_Diff_TOTAL)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            'GUI-grid
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'GUI - buttons
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_AutoKorekcija)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In the PC program type the on-screen buttons and both panels are hidden and the grid
            ' fills the form, leaving the function-key hint label as the guide; otherwise the
            ' buttons are shown and the hint label is hidden.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                Me.UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Redoslijed.Visible = False
                UltraButton_AutoKorekcija.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options.Visible = True
            Else
                UltraButton_Redoslijed.Visible = True
                UltraButton_AutoKorekcija.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options.Visible = False
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height among four stacked buttons with a fixed gap between them. Example
    ''' with a height of 400 and a gap of 10: (400 - 30) / 4 = 92.5, which rounds to 92 on
    ''' assignment to Integer, so buttons start at 0, 102, 204 and 306.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim count As Integer
            Dim PanelHeight As Integer
            Dim button_height As Integer
            Dim button_offset As Integer

            count = 4 'button_page_up, button_up, button_down, button_page_down
            PanelHeight = Panel_Buttons_UpDown.Height

            ' The / operator divides as Double and the result is rounded when stored in an
            ' Integer, so the height can be off by one from the exact share.
            button_height = (PanelHeight - ((count - 1) * var_RazmakIzmedjuBotuna)) / count

            Me.UltraButton_page_up.Height = button_height
            Me.UltraButton_up.Height = button_height
            Me.UltraButton_down.Height = button_height
            Me.UltraButton_page_down.Height = button_height

            '1 page up
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)

            '2 up
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, button_height + var_RazmakIzmedjuBotuna)

            '3 down 
            button_offset = 2 * button_height + 2 * var_RazmakIzmedjuBotuna
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, button_offset)

            '4 page down
            button_offset = 3 * button_height + 3 * var_RazmakIzmedjuBotuna
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, button_offset)
            ' The last button is stretched to the panel's bottom edge to absorb the rounding; in
            ' the example it becomes 400 - 306 = 94 pixels high.
            Me.UltraButton_page_down.Height = PanelHeight - Me.UltraButton_page_down.Location.Y

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915006" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "GRID"
    ''' <summary>
    ''' Makes the activated row the selected one and uses that row's fore colour as the selection
    ''' background, so a selected row still shows whether its difference is zero.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Set the Selected property to true if it is not already selected
            'ako je MainGrid aktiviran zelim SelectedRow imati prekinutu bijelom bojom
            Me.UltraGrid_Main.ActiveRow.Selected = True
            ' This reads the colour set by UltraGrid_Main_ReDisplay_RowsColor_BasedOnValues; black
            ' text keeps it readable on that background.
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = Me.UltraGrid_Main.ActiveRow.Appearance.ForeColor
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Two header lines leave room for the captions that are joined with vbNewLine below.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            'MAIN GRID

            'SET ALL COLUMNS UNVISIBLE -> set only needed then to visible
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = GradientStyle.None

            'postavi visinu i font CAPTIONBAR-a
            Me.UltraGrid_Main.DisplayLayout.CaptionAppearance.FontData.SizeInPoints = 13
            Me.UltraGrid_Main.DisplayLayout.CaptionAppearance.FontData.Bold = DefaultableBoolean.True

            'HEADER - font
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.False

            'group 1     si_ime , si_jmj , sysk_name , gpdv_name
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 200, HAlign.Left, HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 50, HAlign.Right, HAlign.Right, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA, "", 90, HAlign.Right, HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_name", str_GridHeader_PDV_GRUPA, "", 100, HAlign.Right, HAlign.Right, 3)

            'group 2  
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_cijena", str_GridHeader_CIJENA_SIROVINE_1 & vbNewLine & str_GridHeader_CIJENA_SIROVINE_2, "N2", 90, HAlign.Right, HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_cijena_NEW", str_GridHeader_CIJENA & vbNewLine & str_GridHeader_NOVO, "N2", 80, HAlign.Right, HAlign.Right, 5)

            ' Quantity uses the N4 format, four decimals, while prices and amounts use N2.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_kolicina", str_GridHeader_KOLICINA_U_JMJ_1 & vbNewLine & str_GridHeader_KOLICINA_U_JMJ_2, "N4", 90, HAlign.Right, HAlign.Right, 6)

            'group 3       
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_tot_pov_nak", str_GridHeader_POV & vbNewLine & str_GridHeader_NAK, "N2", 80, HAlign.Right, HAlign.Right, 7)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_tot_osnovica", str_GridHeader_OSNOVICA, "N2", 100, HAlign.Right, HAlign.Right, 8)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_tot_pdv", str_GridHeader_PDV, "N2", 90, HAlign.Right, HAlign.Right, 9)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_tot_ukupno", str_GridHeader_UKUPNO, "N2", 110, HAlign.Right, HAlign.Right, 10)

            'NEW COLUMN 1 
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_tot_ukupno_NEW", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_NOVO, "N2", 110, HAlign.Right, HAlign.Right, 11)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "is_tot_ukupno_DIFF", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_RAZLIKA, "N2", 100, HAlign.Right, HAlign.Right, 12)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads each line's difference through the shared DB-to-app conversion and colours the row OK
    ''' when it is exactly zero, otherwise with the error colour, so any nonzero difference, however
    ''' small, is flagged.
    ''' </summary>
    Public Sub UltraGrid_Main_ReDisplay_RowsColor_BasedOnValues()
        Try

            Dim tmpValue As Double
            For Each Current_Row As UltraGridRow In UltraGrid_Main.Rows
                tmpValue = mod_convert_data_DB_To_APP_Get_DOUBLE(Current_Row.Cells("is_tot_ukupno_DIFF").Value)
                If tmpValue = 0 Then
                    Current_Row.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_OK_ForeColor
                Else

                    Current_Row.Appearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
                End If
            Next
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915009" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' All four arrow buttons share this handler and pass their control Name to the shared grid
    ''' helper, so renaming a button changes the value the helper receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            Dim Current_button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, Current_button.Name)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches by control Name, so a Name that matches no Case does nothing, with no error.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Redoslijed.Click, UltraButton_Cancel.Click, UltraButton_AutoKorekcija.Click
        Try

            Dim Current_button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case Current_button.Name
                Case "UltraButton_AutoKorekcija"

                    Call StartOption_AUTO_KOREKCIJA()

                Case "UltraButton_Redoslijed"

                    Call StartOption_REDOSLIJED()

                Case "UltraButton_Cancel"
                    'cancel
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915011" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Asks for confirmation first; only an OK answer leads to the conversion and the database
    ''' update.
    ''' </summary>
    Public Sub StartOption_AUTO_KOREKCIJA()
        Try
            '1. ASK QUESTION
            Using Frm_Msg As New frm_Pub_MESSAGEBOX(frm_Skladiste_IZDATNICA_AutoKorekcija_Item_MsgBox_Ask, Enum_MessageBox.MSG_QUESTION)
                Call Frm_Msg.ShowDialog()
                If Frm_Msg.DialogResult = DialogResult.OK Then

                    Dim AK_Objekt As cls_sklad_IZDATNICA_Item
                    ' Converts the correction object into the document type the database update
                    ' accepts.
                    AK_Objekt = mod_object_to_object_Get_IZDATNICA_From_IZDATNICA_AUTOKOREKCIJA(Current_Obj)

                    Dim Retval As Integer
                    ' The update is called with the converted object, and the form then closes
                    ' with OK so its caller can continue.
                    Retval = var_DatabaseObject.DBase_Skladiste_Update_IZDATNICA_ALL(AK_Objekt)

                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End Using

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the sort dialog filled from CreateSortBy_Datatable; on OK the chosen row's SortIndex
    ''' becomes the new SortBy_Index and the sort is applied at once. Cancelling leaves the current
    ''' order as it is.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            Using Current_Frm As New frm_Pub_LIST_SELECT_SORTBY
                Call Current_Frm.SetData(CreateSortBy_Datatable)
                Call Current_Frm.ShowDialog()

                If Current_Frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    'reaktiviraj SortBy Enum Value
                    Current_Obj.SortBy_Index = Current_Frm.sel_SortByRow.Cells("SortIndex").Value

                    'odradi Apply SORTING
                    Call Apply_GridListSort()
                End If
            End Using

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("63915013" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
