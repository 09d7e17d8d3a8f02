''' <summary>
''' Gives the forms one shared look: public Color fields and short subs that set fore and back
''' colours, borders and styles on the one label, text box, panel, Infragistics button or grid
''' passed in. Each sub that sets properties wraps them in a Try with an empty Catch. A failing
''' assignment, or a control passed as Nothing, therefore ends that sub quietly and leaves the later
''' settings unapplied. The MAIN and FORMS button subs forward to the FORM ones, so each button look
''' is defined once. A skin object for the input forms is built once at module start from copies of
''' these colours.
''' </summary>
Public Module mod_GUI_FORMS
    ''' <summary>
    ''' SET_GUI_MAIN_PANEL reads this at call time, but ObjSkin_FORMS copies it only once when the
    ''' module starts. Color is a structure, so a later reassignment reaches panels styled
    ''' afterwards but not the skin.
    ''' </summary>
    Public pub_color_Form_BackColor As Color = Color.FromArgb(18, 32, 44)

    Public pub_color_Form_MessageBox_Timer_ForeColor_1 As Color = Color.Red
    Public pub_color_Form_MessageBox_Timer_ForeColor_2 As Color = Color.Maroon

    'NARUDZBE U FORMAMA OGLEDALA NARUDZBI I DETALJI NARUDZBE
    Public pub_color_Form_UltraGrid_U_CEKANJU_BackColor As Color = Color.Khaki
    ''' <summary>
    ''' Same colour as the literal in SET_GUI_FORM_LABEL_ISPORUCENO, which does not read this field,
    ''' so changing one leaves the other as it was.
    ''' </summary>
    Public pub_color_Form_UltraGrid_ISPORUCENO_BackColor As Color = Color.LimeGreen

    Public pub_color_Form_UltraGrid_Button_UNSELECTED As Color = Color.DarkKhaki
    Public pub_color_Form_UltraGrid_Button_SELECTED As Color = Color.SpringGreen


    'PROMJENJIVI OBJEKTI PROGRAMA
    Public var_Color_Form_Label_Narudzba_Koristi_Se_ForeColor As Color = Color.Red
    Public var_Color_Form_Label_Narudzba_Slobodno_ForeColor As Color = Color.LimeGreen



    ''' <summary>
    ''' Each label sub sets only ForeColor and never assigns inlabel itself, so text, font and back
    ''' colour stay as they were and ByRef has no effect on the caller's variable.
    ''' </summary>
    Public Sub SET_GUI_FORM_LABEL_HEADLINE(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.Gold
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SET_GUI_FORM_LABEL_MAIN(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.White
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SET_GUI_FORM_LABEL_STATIC(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.Silver
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SET_GUI_FORM_LABEL_U_CEKANJU(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.LightSteelBlue
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SET_GUI_FORM_LABEL_ISPORUCENO(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.LimeGreen
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same black box and white text as the Btn_VK_TextBox colours in Get_Skin_FORMS; if
    ''' BorderStyle throws, neither colour is set.
    ''' </summary>
    Public Sub SET_GUI_FORM_TEXTBOX_KEYBOARD(ByRef inTextBox As TextBox)
        Try
            inTextBox.BorderStyle = BorderStyle.FixedSingle
            inTextBox.BackColor = Color.Black
            inTextBox.ForeColor = Color.White
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same FromArgb(24, 24, 24) as SET_GUI_MAIN_PANEL_BACKGROUND_FOR_FLOW_LAYOUT but written as a
    ''' separate literal, so keeping the two alike means editing both.
    ''' </summary>
    Public Sub SET_GUI_FORM_PANEL_SUB(ByRef inPanel As Panel)
        Try
            inPanel.BackColor = Color.FromArgb(24, 24, 24)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The pressed state swaps the normal BackColor and BackColor2, so a press shows the two
    ''' colours reversed. Get_Skin_FORMS repeats these three normal colours for the input forms'
    ''' buttons.
    ''' </summary>
    Public Sub SET_GUI_FORM_ULTRA_BUTTON(ByRef inButton As Infragistics.Win.Misc.UltraButton)
        Try
            inButton.Appearance.ForeColor = Color.Black
            inButton.Appearance.BackColor = Color.Gainsboro
            inButton.Appearance.BackColor2 = Color.DimGray
            inButton.PressedAppearance.ForeColor = Color.Black
            inButton.PressedAppearance.BackColor = Color.DimGray
            inButton.PressedAppearance.BackColor2 = Color.Gainsboro
            inButton.Cursor = Cursors.Hand
            inButton.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keyboard keys reverse the normal button's text colour, showing white on DimGray. These
    ''' normal back colours reappear in Get_Skin_FORMS as the lost-focus colours.
    ''' </summary>
    Public Sub SET_GUI_FORM_ULTRA_BUTTON_KEYBOARD(ByRef inButton As Infragistics.Win.Misc.UltraButton)
        Try
            inButton.Appearance.ForeColor = Color.White
            inButton.Appearance.BackColor = Color.DimGray
            inButton.Appearance.BackColor2 = Color.FromArgb(12, 12, 12)
            inButton.PressedAppearance.ForeColor = Color.Black
            inButton.PressedAppearance.BackColor = Color.White
            inButton.PressedAppearance.BackColor2 = Color.Silver
            inButton.Cursor = Cursors.Hand
            inButton.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' All assignments share one Try and run top to bottom. If one throws, for instance Bands(0) on
    ''' a grid that has no band yet, every setting after it is skipped.
    ''' </summary>
    Public Sub SET_GUI_FORM_ULTRA_GRID(ByRef inObj As Infragistics.Win.UltraWinGrid.UltraGrid)

        Try
            inObj.DisplayLayout.Appearance.BackColor = Color.Transparent
            inObj.DisplayLayout.Override.CellAppearance.BorderColor = Color.Black
            inObj.DisplayLayout.Override.RowAppearance.BorderColor = Color.FromArgb(36, 36, 36)

            inObj.DisplayLayout.CaptionAppearance.BackColor = Color.Black
            inObj.DisplayLayout.CaptionAppearance.ForeColor = Color.Silver

            inObj.DisplayLayout.Override.HeaderAppearance.BackColor = Color.FromArgb(16, 16, 16)
            inObj.DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.Black
            inObj.DisplayLayout.Override.HeaderAppearance.ForeColor = Color.Silver

            ' Rows show khaki text, and the selected row inverts this to black on khaki with no
            ' gradient.
            inObj.DisplayLayout.Override.RowAppearance.ForeColor = Color.Khaki
            inObj.DisplayLayout.Override.RowAppearance.BackColor = Color.Transparent

            inObj.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
            inObj.DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.Khaki
            inObj.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            inObj.DisplayLayout.ScrollBarLook.Appearance.BackColor = Color.Black
            inObj.DisplayLayout.Bands(0).HeaderVisible = False
            inObj.DisplayLayout.Bands(0).ColHeadersVisible = True

            inObj.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' A click on any cell selects its whole row. With cell selection off and row selection
            ' Single, at most one row is selected at a time.
            inObj.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            inObj.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None

            inObj.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
            inObj.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

            inObj.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        Catch ex As Exception

        End Try

    End Sub

    '=============================================================================================
    ' MAIN FORM (frm__M_A_I_N): counters, clock, flow panel of the orders and the bottom buttons
    '=============================================================================================
    Public Sub SET_GUI_MAIN_LABEL_COUNT_UKUPNO(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.LightSteelBlue
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SET_GUI_MAIN_LABEL_COUNT_GOTOVO(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.SpringGreen
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SET_GUI_MAIN_LABEL_COUNT_CEKANJE(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.Gold
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The last update went through: its time shows in silver; after a failed one it turns red.
    ''' </summary>
    Public Sub SET_GUI_MAIN_LABEL_COUNT_AZURIRANO_OK(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.Silver
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the colour changes, not the text. Going back to silver after a later good update takes
    ''' a call to SET_GUI_MAIN_LABEL_COUNT_AZURIRANO_OK.
    ''' </summary>
    Public Sub SET_GUI_MAIN_LABEL_COUNT_AZURIRANO_ERROR(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.Red
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SET_GUI_MAIN_LABEL_DATE_TIME(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.White
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SET_GUI_MAIN_LABEL_DORLAVIO(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.DimGray
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SET_GUI_MAIN_PANEL_FLOW_LAYOUT(ByRef inPanel As FlowLayoutPanel)
        Try
            inPanel.BackColor = Color.Black
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SET_GUI_MAIN_PANEL_BACKGROUND_FOR_FLOW_LAYOUT(ByRef inPanel As Panel)
        Try
            inPanel.BackColor = Color.FromArgb(24, 24, 24)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SET_GUI_MAIN_PANEL(ByRef inPanel As Panel)
        Try
            inPanel.BackColor = pub_color_Form_BackColor
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The bottom buttons of the main form take the look of the dialogs' buttons.
    ''' </summary>
    Public Sub SET_GUI_MAIN_ULTRA_BUTTONS(ByRef inButton As Infragistics.Win.Misc.UltraButton)
        ' No Try is needed here, since SET_GUI_FORM_ULTRA_BUTTON catches its own errors.
        SET_GUI_FORM_ULTRA_BUTTON(inButton)
    End Sub

    '=============================================================================================
    ' Yes/No settings show in labels as the str_CAP_DA / str_CAP_NE captions (frm_Main_POSTAVKE)
    '=============================================================================================
    Public Function mod_convert_data_BOOLEAN_To_STRING(ByVal inValue As Boolean) As String
        ' Reads the mod_LANGUAGE captions at call time, so with the shown values True gives "DA"
        ' and False gives "NE". The button texts str_Btn_DA and str_Btn_NE are separate fields, so
        ' changing them does not change this output.
        If inValue Then
            Return str_CAP_DA
        Else
            Return str_CAP_NE
        End If
    End Function

    '=============================================================================================
    ' The input forms linked from 003_ZalnoNor (frm_Input_*) style themselves through 003's skin
    ' object and its SET_GUI_FORMS_* names; here they take this program's colours and subs.
    '=============================================================================================
    Public ObjSkin_FORMS As cls_skins_FORMS = Get_Skin_FORMS()

    ''' <summary>
    ''' Runs once, from the ObjSkin_FORMS initialiser. Module fields start in declaration order, so
    ''' pub_color_Form_BackColor is already set when this runs; moving ObjSkin_FORMS above it would
    ''' copy an empty Color.
    ''' </summary>
    Private Function Get_Skin_FORMS() As cls_skins_FORMS
        Dim skin As New cls_skins_FORMS
        skin.Form_VK_BackColor = pub_color_Form_BackColor
        skin.Btn_VK_Label_ForeColor = Color.Silver
        skin.Btn_VK_TextBox_BackColor = Color.Black
        skin.Btn_VK_TextBox_ForeColor = Color.White
        skin.MsgBox_BackColor = pub_color_Form_BackColor
        skin.MsgBox_Info_ForeColor = Color.White
        ' The normal colours repeat SET_GUI_FORM_ULTRA_BUTTON, and the lost-focus back colours
        ' repeat the normal ones of SET_GUI_FORM_ULTRA_BUTTON_KEYBOARD, with Silver text. They are
        ' copies, so editing those subs leaves the skin unchanged.
        skin.Btn_ForeColor = Color.Black
        skin.Btn_BackColor_1 = Color.Gainsboro
        skin.Btn_BackColor_2 = Color.DimGray
        skin.Btn_ForeColorLostFocus = Color.Silver
        skin.Btn_BackColorLostFocus_1 = Color.DimGray
        skin.Btn_BackColorLostFocus_2 = Color.FromArgb(12, 12, 12)
        Return skin
    End Function

    ''' <summary>
    ''' Forwarding keeps each look defined once, so change the SET_GUI_FORM_* subs rather than
    ''' these.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_BUTTON(ByRef inButton As Infragistics.Win.Misc.UltraButton)
        SET_GUI_FORM_ULTRA_BUTTON(inButton)
    End Sub

    Public Sub SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(ByRef inButton As Infragistics.Win.Misc.UltraButton)
        SET_GUI_FORM_ULTRA_BUTTON_KEYBOARD(inButton)
    End Sub

End Module
