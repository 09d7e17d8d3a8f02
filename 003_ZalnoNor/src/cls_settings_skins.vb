' Declares two settings holders made only of public fields, with no logic. cls_settings_skins
' carries two Int32 indices. cls_skins_FORMS carries one Color per painted element, grouped by
' forms, text boxes, progress bar, message box, buttons, virtual keyboard, calendar, grid and
' chart. Nothing here assigns values, so until other code fills them the integers are 0 and each
' Color is Color.Empty. cls_settings_skins is marked Serializable and cls_skins_FORMS is not.
Imports System.Globalization


''' <summary>
''' Holds selection indices only, as plain integers; it has no Color fields of its own.
''' </summary>
<Serializable()> Public Class cls_settings_skins

    'Setting vizuala umjesto varijabli( var_CONFIG_SkinIndex ... )
    '  za SKINS
    'Settingsi koji ce se snimati i iscitavati iz DataSeta cfgSKINS
    Public var_CONFIG_SkinIndex As Int32
    ''' <summary>
    ''' A second, independent index. Nothing here limits its range, ties it to var_CONFIG_SkinIndex,
    ''' or checks either value.
    ''' </summary>
    Public var_CONFIG_ButtonIndex As Int32

End Class
''  UPRAVLJANJE - FARBE PROGRAMA
''  SETTING SKINS
''  DIO SKINSETTA KOJI SE OVDJE IMPLIMENTIRA
Public Class cls_skins_FORMS

    'Sve forme board

    Public Form_BackColor As Color

    'Text forme
    Public Form_ForeColor_Headline As Color
    ''' <summary>
    ''' Each text role on a form has its own field, so error, OK, static and main text can each take
    ''' a different color.
    ''' </summary>
    Public Form_ForeColor_SortBy As Color
    Public Form_ForeColor_ListCount As Color
    Public Form_ForeColor_Description As Color
    Public Form_ForeColor_Main As Color
    Public Form_ForeColor_Static As Color
    Public Form_ForeColor_Static2 As Color
    Public Form_ForeColor_Error As Color
    Public Form_ForeColor_OK As Color
    Public Foptions_ForeColor As Color

    ' TextBOX-ovi i Radio Button
    Public RText_BackColor As Color
    Public RText_ForeColor As Color
    Public RText_ForeColor_Selected As Color
    ''' <summary>
    ''' Got-focus and lost-focus colors are stored separately for background and text, four fields
    ''' in all.
    ''' </summary>
    Public TextBoxGotFocus_BackColor As Color
    Public TextBoxGotFocus_ForeColor As Color
    Public TextBoxLostFocus_BackColor As Color
    Public TextBoxLostFocus_ForeColor As Color

    ' ProgressBar
    Public Form_ProgressBar_BackColor As Color
    Public Form_ProgressBar_ForeColor As Color
    Public Form_ProgressBar_Fill_ForeColor As Color
    ''' <summary>
    ''' The progress bar fill has a pair of background colors, Fill_BackColor and Fill_BackColor2,
    ''' next to a single Fill_ForeColor.
    ''' </summary>
    Public Form_ProgressBar_Fill_BackColor As Color
    Public Form_ProgressBar_Fill_BackColor2 As Color

    ' MsgBox
    Public MsgBox_BackColor As Color
    Public MsgBox_Info_ForeColor As Color
    Public MsgBox_Error_ForeColor As Color
    Public MsgBox_Timer_BackColor As Color
    ''' <summary>
    ''' The timer variants have two fore colors each for error and info, kept apart from the plain
    ''' MsgBox_Info_ForeColor and MsgBox_Error_ForeColor.
    ''' </summary>
    Public MsgBox_Timer_Error_ForeColor_1 As Color
    Public MsgBox_Timer_Error_ForeColor_2 As Color
    Public MsgBox_Timer_Info_ForeColor_1 As Color
    Public MsgBox_Timer_Info_ForeColor_2 As Color

    'Buttons
    Public ImageLibrary_BackColor As Color

    ' Print_POS
    Public Print_POS_BackColor As Color
    Public Print_POS_ForeColor As Color
    Public Print_POS_Narudzba_ForeColor As Color
    Public Print_POS_Narudzba_BackColor As Color

    ' Dugmad
    Public Btn_BackColor_1 As Color
    ''' <summary>
    ''' Buttons have three states (normal, pressed and lost focus), each with two back colors
    ''' numbered _1 and _2 and one fore color.
    ''' </summary>
    Public Btn_BackColor_2 As Color
    Public Btn_ForeColor As Color
    Public Btn_BackColorPressed_1 As Color
    Public Btn_BackColorPressed_2 As Color
    Public Btn_ForeColorPressed As Color
    Public Btn_BackColorLostFocus_1 As Color
    Public Btn_BackColorLostFocus_2 As Color
    Public Btn_ForeColorLostFocus As Color

    'Virtual Keyboard
    Public Btn_VK_TextBox_BackColor As Color
    Public Btn_VK_TextBox_ForeColor As Color
    Public Btn_VK_Label_ForeColor As Color
    Public Form_VK_BackColor As Color

    ''' <summary>
    ''' Virtual keyboard keys repeat the normal and pressed button layout but have no lost-focus
    ''' set.
    ''' </summary>
    Public Btn_VK_BackColor_1 As Color
    Public Btn_VK_BackColor_2 As Color
    Public Btn_VK_ForeColor As Color
    Public Btn_VK_BackColorPressed_1 As Color
    Public Btn_VK_BackColorPressed_2 As Color
    Public Btn_VK_ForeColorPressed As Color

    'Kalendar za DatePicker
    Public Calendar_Main_BackColor As Color
    Public Calendar_Main_BackColor2 As Color

    ' Calendar 
    Public Calendar_Header_BackColor As Color
    ''' <summary>
    ''' The calendar header has a pair of back colors, like Calendar_Main_BackColor and
    ''' Calendar_Main_BackColor2 above.
    ''' </summary>
    Public Calendar_Header_BackColor2 As Color
    Public Calendar_Header_ForeColor As Color
    Public Calendar_Header_Button_BackColor As Color
    Public Calendar_Header_Button_ForeColor As Color
    Public Calendar_DaysWeeks_Header_ForeColor As Color
    Public Calendar_Days_Main_ForeColor As Color
    Public Calendar_Days_Inactive_ForeColor As Color
    Public Calendar_Days_Selected_BackColor As Color
    Public Calendar_Days_Selected_ForeColor As Color
    Public Calendar_Disabled_BackColor As Color
    Public Calendar_Disabled_ForeColor As Color

    ' Grid Skin
    ' Grid jedne BAND
    'Default
    Public Frm_Sel_GridView_BackColor As Color
    Public Frm_Sel_GridView_RowBorderColor As Color
    Public Frm_Sel_GridView_ColHeader_BackColor As Color
    Public Frm_Sel_GridView_ColHeader_BackColor2 As Color
    Public Frm_Sel_GridView_ColHeader_ForeColor As Color
    Public Frm_Sel_GridView_Row_ForeColor As Color
    Public Frm_Sel_GridView_Row_BackColor As Color
    Public Frm_Sel_GridView_Row_Error_ForeColor As Color
    Public Frm_Sel_GridView_Row_Error_BackColor As Color
    Public Frm_Sel_GridView_Row_OK_ForeColor As Color
    Public Frm_Sel_GridView_Row_OK_BackColor As Color
    ' Grid - manja boja
    'Default selected row
    Public Frm_Sel_GridView_SelRow_ForeColor As Color
    ''' <summary>
    ''' Selected rows have three variants (default, OK and error), each with one fore color and two
    ''' back colors.
    ''' </summary>
    Public Frm_Sel_GridView_SelRow_BackColor As Color
    Public Frm_Sel_GridView_SelRow_BackColor2 As Color
    'permanent selected 
    Public Frm_Sel_GridView_SelRowOK_ForeColor As Color
    Public Frm_Sel_GridView_SelRowOK_BackColor As Color
    Public Frm_Sel_GridView_SelRowOK_BackColor2 As Color
    'permanent selected 
    Public Frm_Sel_GridView_SelRowError_ForeColor As Color
    Public Frm_Sel_GridView_SelRowError_BackColor As Color
    Public Frm_Sel_GridView_SelRowError_BackColor2 As Color
    Public Frm_Sel_GridView_ScroolBar_ForeColor As Color

    ' Grid - dve BAND - samo jos boje za Band1

    'Default
    Public Frm_Sel_GridView_Band1_RowBorderColor As Color
    ''' <summary>
    ''' Band1 repeats only the border, column header, row and default selected-row fields; it has no
    ''' error, OK or scrollbar colors.
    ''' </summary>
    Public Frm_Sel_GridView_Band1_ColHeader_BackColor As Color
    Public Frm_Sel_GridView_Band1_ColHeader_BackColor2 As Color
    Public Frm_Sel_GridView_Band1_ColHeader_ForeColor As Color
    Public Frm_Sel_GridView_Band1_Row_ForeColor As Color
    Public Frm_Sel_GridView_Band1_Row_BackColor As Color
    ' Grid - manja boja
    'Default selected row
    Public Frm_Sel_GridView_Band1_SelRow_ForeColor As Color
    Public Frm_Sel_GridView_Band1_SelRow_BackColor As Color
    Public Frm_Sel_GridView_Band1_SelRow_BackColor2 As Color

    ' CHART
    Public Chart_BackColor As Color
    Public Chart_CharText_ForeColor As Color
    Public Chart_AsixLabels_ForeColor As Color
    ''' <summary>
    ''' Chart_Color_Begin and Chart_Color_End form a begin/end pair. The legend has its own back,
    ''' label and border colors, separate from Chart_BackColor.
    ''' </summary>
    Public Chart_Color_Begin As Color
    Public Chart_Color_End As Color
    Public Chart_GridLines_Color As Color
    Public Chart_Legend_BackColor As Color
    Public Chart_Legend_LabelColor As Color
    Public Chart_Legend_BorderColor As Color

End Class
