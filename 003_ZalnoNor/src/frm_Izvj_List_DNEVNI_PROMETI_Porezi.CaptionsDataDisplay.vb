' =====================================================================================================
' frm_Izvj_List_DNEVNI_PROMETI_Porezi (daily turnover by taxes): the code piece its other pieces call -
' SetAllStaticStrings, SetData (UserControl_ADMINISTRATOR.EndSalesReportsReviews), DisplayGraphAndList, Display_GUI (its New in
' .FormSetup.vb). No file held it; written as its twin frm_Izvj_List_DNEVNI_PROMETI_Placanja has them (same controls),
' with this report's object (cls_izvj_List_DNEVNI_PROMETI_Porezi) and title.
' =====================================================================================================
Partial Public Class frm_Izvj_List_DNEVNI_PROMETI_Porezi

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_POREZIMA
            lab_F_options_1.Text = frmReport_DnevPrometPoDanima_F_Options_Adv_1
            lab_F_options_2.Text = frmReport_DnevPrometPoDanima_F_Options_Adv_2
            lab_F_options_3.Text = frmReport_DnevPrometPoDanima_F_Options_Adv_3
            lbl_stat_6.Text = str_PT_UKUPNO
            lbl_stat_7.Text = str_PT_PDV
            lbl_stat_8.Text = str_PT_PNP
            lbl_stat_9.Text = str_PT_OSNOVICA
            UltraButton_Graf.Text = str_Btn_GRAF
            UltraButton_Graf_Text.Text = str_Btn_GRAF_TEXT
            UltraButton_Graf_All.Text = str_Btn_GRAF_ALL
            UltraButton_Graf_Plus.Text = str_Btn_GRAF_PLUS
            UltraButton_Graf_Minus.Text = str_Btn_GRAF_MINUS
            UltraButton_Graf_Left.Text = str_Btn_GRAF_LEFT
            UltraButton_Graf_LeftAll.Text = str_Btn_GRAF_LEFTALL
            UltraButton_Graf_Right.Text = str_Btn_GRAF_RIGHT
            UltraButton_Graf_RightAll.Text = str_Btn_GRAF_RIGHTALL
            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_PrikazZaglavlja.Text = str_Btn_PRIKAZ_ZAGLAVLJA
            UltraButton_Plus.Text = str_Btn_PLUS
            UltraButton_Minus.Text = str_Btn_MINUS
            UltraButton_CurItem.Text = str_Btn_RIGHT
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910703" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(in_Obj As cls_izvj_List_DNEVNI_PROMETI_Porezi)
        Try
            var_CurrentObj = in_Obj
            lbl_main.Text = frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_POREZIMA
            Me.Text = frmReport_DnevPrometPoDanima_MAIN_LABEL_PO_POREZIMA
            lbl_period.Text = frmReport_DnevPrometPoDanima_PERIOD_START & in_Obj.Selected_Day_Start.ToString("dd.MM.yyyy") & frmReport_DnevPrometPoDanima_PERIOD_END & in_Obj.Selected_Day_End.ToString("dd.MM.yyyy")
            ' The days with their taxes below them (the report's DataSet, as the payments twin binds its own).
            UltraGrid_Main.DataSource = var_CurrentObj.DnevniPrometPoDanima_Po_Porezima_DSet
            var_CurrentObj.ListaPrometaDView.Sort = "rz_dan"
            lbl_OSNOVICA.Text = in_Obj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_OSNOVICA.ToString("####,##0.00")
            lbl_total.Text = in_Obj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_TOTAL.ToString("####,##0.00")
            lbl_PDV.Text = in_Obj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PDV.ToString("####,##0.00")
            lbl_PNP.Text = in_Obj.Tot_DnevniPromet_Fin_OSNOVNO_Obj.tot_PNP.ToString("####,##0.00")
            UltraGrid_Main.Text = mod_LANGUAGE.frmItemNr_GridCaption & ":  " & CStr(UltraGrid_Main.Rows.Count)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRACHART_LINE(UltraChart_Main, in_Obj.ListaPrometaDTable, in_Obj.ListaPrometaDView, "rz_dan", "TOTAL", "<ITEM_LABEL:dd.MM.yyyy>", "<DATA_VALUE:###,0.00>", "dd.MM.yyyy", "(<DATA_VALUE:#0.00>)")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910704" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub DisplayGraphAndList()
        Try
            Select Case enum_FrmListView
                Case mod_CONSTANTS.Enum_FormListView.LIST_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = 0
                Case mod_CONSTANTS.Enum_FormListView.LIST_AND_GRAPH
                    SplitContainerMain.SplitterDistance = CInt(SplitContainerMain.Height / 3)
                Case mod_CONSTANTS.Enum_FormListView.GRAPH_FULL_SCREEN
                    SplitContainerMain.SplitterDistance = SplitContainerMain.Height
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910705" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_COUNT(lbl_period)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_6)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_7)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_8)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_stat_9)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_OSNOVICA)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_PDV)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_PNP)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_total)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_3)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Minus)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Plus)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PrikazZaglavlja)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_CurItem)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Text)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_All)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Plus)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Minus)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Left)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_LeftAll)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_Right)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Graf_RightAll)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_Minus.Visible = False
                UltraButton_Plus.Visible = False
                UltraButton_PrikazZaglavlja.Visible = False
                UltraButton_CurItem.Visible = False
                UltraButton_Graf.Visible = False
                UltraButton_Graf_Text.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                UltraButton_Graf_All.Visible = False
                UltraButton_Graf_Plus.Visible = False
                UltraButton_Graf_Minus.Visible = False
                UltraButton_Graf_Left.Visible = False
                UltraButton_Graf_LeftAll.Visible = False
                UltraButton_Graf_Right.Visible = False
                UltraButton_Graf_RightAll.Visible = False
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
                lab_F_options_3.Visible = True
            Else
                UltraButton_Minus.Visible = True
                UltraButton_Plus.Visible = True
                UltraButton_PrikazZaglavlja.Visible = True
                UltraButton_CurItem.Visible = True
                UltraButton_Graf.Visible = True
                UltraButton_Graf_Text.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                UltraButton_Graf_All.Visible = True
                UltraButton_Graf_Plus.Visible = True
                UltraButton_Graf_Minus.Visible = True
                UltraButton_Graf_Left.Visible = True
                UltraButton_Graf_LeftAll.Visible = True
                UltraButton_Graf_Right.Visible = True
                UltraButton_Graf_RightAll.Visible = True
                Panel_Buttons_UpDown.Visible = True
                Panel_Bottom_Buttons.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
                lab_F_options_3.Visible = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910706" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
