' Fills a report form with translated captions, formatted totals, a bound grid and a line chart
' taken from a cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi object, and lays out its button rows.
' SetAllStaticStrings sets fixed captions, and SetData stores the report object in var_CurrentObj
' before binding the grid, sorting the chart view and writing the four totals. DisplayGraphAndList
' divides the split container according to enum_FrmListView, and Display_GUI applies the skin and
' shows either the touch buttons or the F-option hints depending on the program type. The two
' Resize handlers recompute button sizes and positions from the panel size and the shared gap
' var_RazmakIzmedjuBotuna. Every method catches any exception and writes it to the error log with
' its own numeric code, so a failing step leaves the form partly updated instead of throwing to
' the caller.
Partial Public Class frm_Izvj_List_DNEVNI_PROMETI_Placanja_Porezi
    Inherits System.Windows.Forms.Form

    '******************************************************
    'LIST
    '******************************************************

    '#################################################################################################################################
    Public Sub SetAllStaticStrings()
        Try
            ' The title is blanked here and only SetData sets it, so calling this method after
            ' SetData leaves the window with an empty title.
            Me.Text = ""
            ' These hint labels are made visible only in the PC branch of Display_GUI; in the
            ' other branch they keep their text but stay hidden.
            Me.lab_F_options_1.Text = frmReport_DnevPrometPoDanima_F_Options_Adv_1
            Me.lab_F_options_2.Text = frmReport_DnevPrometPoDanima_F_Options_Adv_2
            Me.lab_F_options_3.Text = frmReport_DnevPrometPoDanima_F_Options_Adv_3

            ' Static captions for the four total values that SetData writes into lbl_total,
            ' lbl_PDV, lbl_PNP and lbl_OSNOVICA.
            Me.lbl_stat_6.Text = str_PT_UKUPNO
            Me.lbl_stat_7.Text = str_PT_PDV
            Me.lbl_stat_8.Text = str_PT_PNP
            Me.lbl_stat_9.Text = str_PT_OSNOVICA


            'CHART 
            Me.UltraButton_Graf.Text = str_Btn_GRAF
            Me.UltraButton_Graf_Text.Text = str_Btn_GRAF_TEXT
            Me.UltraButton_Graf_All.Text = str_Btn_GRAF_ALL
            Me.UltraButton_Graf_Plus.Text = str_Btn_GRAF_PLUS
            Me.UltraButton_Graf_Minus.Text = str_Btn_GRAF_MINUS
            Me.UltraButton_Graf_Left.Text = str_Btn_GRAF_LEFT
            Me.UltraButton_Graf_LeftAll.Text = str_Btn_GRAF_LEFTALL
            Me.UltraButton_Graf_Right.Text = str_Btn_GRAF_RIGHT
            Me.UltraButton_Graf_RightAll.Text = str_Btn_GRAF_RIGHTALL

            'LIST
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS
            Me.UltraButton_PrikazZaglavlja.Text = str_Btn_PRIKAZ_ZAGLAVLJA
            Me.UltraButton_Plus.Text = str_Btn_PLUS
            Me.UltraButton_Minus.Text = str_Btn_MINUS
            Me.UltraButton_CurItem.Text = str_Btn_RIGHT

        Catch ex As Exception
            ' The exception is swallowed after logging, so any caption assignments after the
            ' failing one are skipped.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7289003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '#################################################################################################################################
    Public Sub SetData(ByVal in_Obj As cls_izvj_List_DNEVNI_PROMETI_Placanja_Porezi)
        Try
            ' The grid binding and the sort below read through this stored field, while the labels
            ' and chart read through in_Obj; both refer to the same object.
            Me.var_CurrentObj = in_Obj

            Me.lbl_main.Text = mod_LANGUAGE_NEW.frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA__I_POREZIMA

            'FORMA 
            Me.Text = mod_LANGUAGE_NEW.frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_PLACANJIMA__I_POREZIMA
            ' Both bounds use the fixed pattern dd.MM.yyyy, giving two-digit day and month and a
            ' four-digit year, whatever the user's culture.
            Me.lbl_period.Text = frmReport_DnevPrometPoDanima_PERIOD_START & in_Obj.Selected_Day_Start.ToString("dd.MM.yyyy") & frmReport_DnevPrometPoDanima_PERIOD_END & in_Obj.Selected_Day_End.ToString("dd.MM.yyyy")

            ' The grid count shown below depends on this binding having happened first.
            Me.UltraGrid_Main.DataSource = var_CurrentObj.DnevniPrometPoDanima_Po_PlacanjimaPorezi_DSet
            ' The view is sorted by rz_dan before it is handed to the chart call, which also uses
            ' rz_dan as its item column.
            var_CurrentObj.ListaPrometaDView.Sort = "rz_dan"

            ' The pattern gives group separators, at least one integer digit and exactly two
            ' decimals, using the current culture's separators; for example 1234.5 becomes
            ' 1,234.50 with comma grouping and 0 becomes 0.00.
            Me.lbl_OSNOVICA.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_OSNOVICA.ToString("####,##0.00")
            Me.lbl_total.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_TOTAL.ToString("####,##0.00")
            Me.lbl_PDV.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PDV.ToString("####,##0.00")
            Me.lbl_PNP.Text = in_Obj.Tot_DnevniPromet_Fin_VRSTE_PLACANJA_Obj.tot_PNP.ToString("####,##0.00")

            ' The row count is read after binding, so for 31 bound rows the caption ends in ":
            ' 31".
            Me.UltraGrid_Main.Text = frmItemNr_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            '############################################
            'GRAF
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_LINE(Me.UltraChart_Main, in_Obj.ListaPrometaDTable, in_Obj.ListaPrometaDView, "rz_dan", "TOTAL", "<ITEM_LABEL:dd.MM.yyyy>", "<DATA_VALUE:###,0.00>", "dd.MM.yyyy", "(<DATA_VALUE:#0.00>)")

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7289004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '#################################################################################################################################
    Public Sub DisplayGraphAndList()
        Try
            ' A value outside the three listed cases leaves the splitter where it was.
            Select Case Me.enum_FrmListView
                Case mod_CONSTANTS.Enum_FormListView.LIST_FULL_SCREEN
                    ' A distance of 0 shrinks the first panel to its minimum, giving the rest of
                    ' the height to the second panel.
                    Me.SplitContainerMain.SplitterDistance = 0
                Case mod_CONSTANTS.Enum_FormListView.LIST_AND_GRAPH
                    ' Height / 3 is a Double that is rounded when stored into the integer
                    ' property; a height of 600 gives 200 and 601 gives 200.33, rounded to 200.
                    Me.SplitContainerMain.SplitterDistance = Me.SplitContainerMain.Height / 3
                Case mod_CONSTANTS.Enum_FormListView.GRAPH_FULL_SCREEN
                    ' Setting the distance to the full height gives the first panel all the space.
                    Me.SplitContainerMain.SplitterDistance = Me.SplitContainerMain.Height
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7289005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            ' Colours and fonts come from the shared skin objects, so this method only picks which
            ' style helper each control gets.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_COUNT(Me.lbl_period)

            'listSTATICLabels
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_6)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_7)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_8)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_9)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_OSNOVICA)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PDV)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PNP)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_total)

            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_3)

            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            'LIST
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Minus)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Plus)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PrikazZaglavlja)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_CurItem)
            'chart
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Text)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_All)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Plus)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Minus)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Left)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_LeftAll)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_Right)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Graf_RightAll)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            'UP DOWN
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            ' Only the PC value takes the first branch; every other program type falls into the
            ' server branch, which shows the buttons and hides the hint labels.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'PC program
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                ' list
                Me.UltraButton_Minus.Visible = False
                Me.UltraButton_Plus.Visible = False
                Me.UltraButton_PrikazZaglavlja.Visible = False
                Me.UltraButton_CurItem.Visible = False
                'graph
                Me.UltraButton_Graf.Visible = False
                Me.UltraButton_Graf_Text.Visible = False
                'bottom
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Cancel.Visible = False
                'UP_DOWN
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                'graph
                Me.UltraButton_Graf_All.Visible = False
                Me.UltraButton_Graf_Plus.Visible = False
                Me.UltraButton_Graf_Minus.Visible = False
                Me.UltraButton_Graf_Left.Visible = False
                Me.UltraButton_Graf_LeftAll.Visible = False
                Me.UltraButton_Graf_Right.Visible = False
                Me.UltraButton_Graf_RightAll.Visible = False

                ' Both button panels are hidden as a whole, not just their buttons, so the layouts
                ' computed by their Resize handlers are not on screen in PC mode.
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                ' The F-option hint labels take the place of the hidden touch buttons in PC mode.
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
                Me.lab_F_options_3.Visible = True
            Else
                'SERVER PROGRAM

                Me.UltraButton_Minus.Visible = True
                Me.UltraButton_Plus.Visible = True
                Me.UltraButton_PrikazZaglavlja.Visible = True
                Me.UltraButton_CurItem.Visible = True

                Me.UltraButton_Graf.Visible = True
                Me.UltraButton_Graf_Text.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Cancel.Visible = True

                '************************************
                'UP_DOWN
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True


                '*****************************************
                'vodoravno gore
                Me.UltraButton_Graf_All.Visible = True
                Me.UltraButton_Graf_Plus.Visible = True
                Me.UltraButton_Graf_Minus.Visible = True
                Me.UltraButton_Graf_Left.Visible = True
                Me.UltraButton_Graf_LeftAll.Visible = True
                Me.UltraButton_Graf_Right.Visible = True
                Me.UltraButton_Graf_RightAll.Visible = True


                Me.Panel_Buttons_UpDown.Visible = True
                Me.Panel_Bottom_Buttons.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
                Me.lab_F_options_3.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7289006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '#################################################################################################################################
    'POWER POINT SCALING - BUTTONS TO PANEL WIDTH
    '#################################################################################################################################
    '#################################################################################################################################
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ' Stacks four buttons vertically with equal heights and a gap of
            ' var_RazmakIzmedjuBotuna between neighbours, keeping each button's X position.
            Dim num_of_ROWS As Integer = 4
            Dim visina_PANELA As Integer = Me.Panel_Buttons_UpDown.Height
            ' Three gaps are taken from the panel height before dividing by four; a height of 430
            ' with a gap of 10 gives (430 - 30) / 4 = 100. The division yields a Double that is
            ' rounded on assignment, so a height of 431 gives 100.25 rounded to 100, leaving one
            ' spare pixel at the bottom.
            Dim visina_BUTTONA As Integer = (visina_PANELA - (num_of_ROWS - 1) * var_RazmakIzmedjuBotuna) / num_of_ROWS

            Me.UltraButton_page_up.Height = visina_BUTTONA
            Me.UltraButton_up.Height = visina_BUTTONA
            Me.UltraButton_down.Height = visina_BUTTONA
            Me.UltraButton_page_down.Height = visina_BUTTONA
            '*************************
            'NUM_PAD
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            ' Each top edge is its row index times (button height + gap); with height 100 and gap
            ' 10 the tops are 0, 110, 220 and 330.
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, visina_BUTTONA + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * visina_BUTTONA + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * visina_BUTTONA + 3 * var_RazmakIzmedjuBotuna)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7289007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '#################################################################################################################################
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            '************************************************************************************************************************
            '1. prvi red graf   - treba primiti 9 buttona
            Dim num_of_Colls As Integer = 9
            Dim sirina_PANELA As Integer = Me.Panel_Bottom_Buttons.Width
            Dim visina_PANELA As Integer = Me.Panel_Bottom_Buttons.Height
            ' Eight gaps are subtracted before dividing by nine; a width of 980 with a gap of 10
            ' gives (980 - 80) / 9 = 100, while 985 gives 100.56, rounded to 101.
            Dim sirina_BUTTONA_GRAF As Integer = (sirina_PANELA - (num_of_Colls - 1) * var_RazmakIzmedjuBotuna) / num_of_Colls
            '*************************
            Me.UltraButton_Graf.Width = sirina_BUTTONA_GRAF
            Me.UltraButton_Graf_Text.Width = sirina_BUTTONA_GRAF
            Me.UltraButton_Graf_All.Width = sirina_BUTTONA_GRAF
            Me.UltraButton_Graf_Plus.Width = sirina_BUTTONA_GRAF
            Me.UltraButton_Graf_Minus.Width = sirina_BUTTONA_GRAF
            ' Widths are assigned in a different order than the positions below, but every button
            ' gets the same value; on screen LeftAll sits to the left of Left.
            Me.UltraButton_Graf_LeftAll.Width = sirina_BUTTONA_GRAF
            Me.UltraButton_Graf_Left.Width = sirina_BUTTONA_GRAF
            Me.UltraButton_Graf_Right.Width = sirina_BUTTONA_GRAF
            Me.UltraButton_Graf_RightAll.Width = sirina_BUTTONA_GRAF

            '************************************************************************************************************************
            'GRAFS
            Me.UltraButton_Graf.Location = New Point(0, Me.UltraButton_Graf.Location.Y)
            ' Button n starts at n times (width + gap); with width 100 and gap 10 this gives 110,
            ' 220 and so on up to 770 for Right.
            Me.UltraButton_Graf_Text.Location = New Point(sirina_BUTTONA_GRAF + var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_Text.Location.Y)
            Me.UltraButton_Graf_All.Location = New Point(2 * sirina_BUTTONA_GRAF + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_All.Location.Y)
            Me.UltraButton_Graf_Plus.Location = New Point(3 * sirina_BUTTONA_GRAF + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_Plus.Location.Y)
            Me.UltraButton_Graf_Minus.Location = New Point(4 * sirina_BUTTONA_GRAF + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_Minus.Location.Y)
            Me.UltraButton_Graf_LeftAll.Location = New Point(5 * sirina_BUTTONA_GRAF + 5 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_LeftAll.Location.Y)
            Me.UltraButton_Graf_Left.Location = New Point(6 * sirina_BUTTONA_GRAF + 6 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_Left.Location.Y)
            Me.UltraButton_Graf_Right.Location = New Point(7 * sirina_BUTTONA_GRAF + 7 * var_RazmakIzmedjuBotuna, Me.UltraButton_Graf_Right.Location.Y)
            ' The last button is pinned to the right edge instead of using 8 times (width + gap);
            ' with width 985 the buttons are 101 wide, the formula would give 888 but this gives
            ' 884, so the button ends exactly at the panel edge and rounding is absorbed in the
            ' gap before it.
            Me.UltraButton_Graf_RightAll.Location = New Point(sirina_PANELA - sirina_BUTTONA_GRAF, Me.UltraButton_Graf_RightAll.Location.Y)

            '************************************************************************************************************************
            'LIST buttons
            Dim num_of_Colls_1 As Integer = 6

            ' Same scheme with six columns and five gaps; a width of 980 with a gap of 10 gives
            ' (980 - 50) / 6 = 155, placing buttons at 0, 165, 330, 495, 660 and 825.
            Dim sirina_BUTTONA_LIST As Integer = (sirina_PANELA - (num_of_Colls_1 - 1) * var_RazmakIzmedjuBotuna) / num_of_Colls_1

            Me.UltraButton_PrikazZaglavlja.Width = sirina_BUTTONA_LIST
            Me.UltraButton_CurItem.Width = sirina_BUTTONA_LIST
            Me.UltraButton_Minus.Width = sirina_BUTTONA_LIST
            Me.UltraButton_Plus.Width = sirina_BUTTONA_LIST
            Me.UltraButton_Tisak.Width = sirina_BUTTONA_LIST
            Me.UltraButton_Cancel.Width = sirina_BUTTONA_LIST

            'LIST
            Me.UltraButton_PrikazZaglavlja.Location = New Point(0, Me.UltraButton_PrikazZaglavlja.Location.Y)
            Me.UltraButton_CurItem.Location = New Point(sirina_BUTTONA_LIST + var_RazmakIzmedjuBotuna, Me.UltraButton_CurItem.Location.Y)
            Me.UltraButton_Minus.Location = New Point(2 * sirina_BUTTONA_LIST + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_Minus.Location.Y)
            Me.UltraButton_Plus.Location = New Point(3 * sirina_BUTTONA_LIST + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_Plus.Location.Y)
            Me.UltraButton_Tisak.Location = New Point(4 * sirina_BUTTONA_LIST + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New Point(5 * sirina_BUTTONA_LIST + 5 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)
            ' Cancel is re-widened to reach the right edge, absorbing rounding; with width 985 the
            ' buttons are 156 wide, Cancel starts at 830 and becomes 155 wide.
            Me.UltraButton_Cancel.Width = sirina_PANELA - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7289008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '#################################################################################################################################
    ' POWER POINT LIST SCROLLER ON SAME PAGE - NEMA PAGE UP I PAGE DOWN
    '#################################################################################################################################
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles UltraGrid_Main.AfterRowActivate
        ' Marking the activated row as selected makes the grid highlight follow keyboard or button
        ' navigation, so the last chosen item stays visibly marked.
        Try
            'SELEKTIRA ROW U LISTI - mora pamtiti zadnje mjesto - ITEM KOJI JE SELECTIRAN!!!!!!
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7289009" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
