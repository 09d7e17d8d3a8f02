''' <summary>
''' Turns a numeric skin choice into two sets of ready-to-use colours, one for the user controls and
''' one for the forms. Each public function first asks GetSkin_CONFIG_MAIN for a small
''' cls_skins_CONFIG holding seven base colours. It then passes that object to the matching builder
''' in the API region. The builder fills every colour it sets either by copying a base colour or by
''' calling mod_color_get_Color_DARKER or mod_color_get_Color_LIGHTER with a shade level, which is
''' always 1 to 5 here. The module keeps no state, so the two public functions can be called in any
''' order and any number of times.
''' </summary>
Module mod_COLORS_SKINS
    ''' <summary>
    ''' Builds the control colour set for a skin index. The config is rebuilt on every call and
    ''' nothing is cached, so calling this twice with the same index gives two separate objects with
    ''' equal colours.
    ''' </summary>
    Public Function mod_skin_colors_GetSkin_UC_Main(ByVal inIndex As Integer) As cls_skins_USER_CONTROLS
        'pozovi conf funkciju
        Dim ObjSkin As cls_skins_CONFIG = GetSkin_CONFIG_MAIN(inIndex)
        'pozovi API funkciju koja vraca objekt sa svim bojama
        Dim outObj As cls_skins_USER_CONTROLS = GetSkin_API_UC_Main(ObjSkin)
        'vrati objekt
        Return outObj
    End Function
    ''' <summary>
    ''' Same two-step path as mod_skin_colors_GetSkin_UC_Main but ends in GetSkin_API_Forms. Forms
    ''' and controls built from the same index share the same base colours, so they match.
    ''' </summary>
    Public Function mod_skin_colors_GetSkin_Forms(ByVal inIndex As Integer) As cls_skins_FORMS
        'pozovi conf funkciju
        Dim ObjSkin As cls_skins_CONFIG = GetSkin_CONFIG_MAIN(inIndex)
        'pozovi API funkciju koja vraca objekt sa svim bojama
        Dim outObj As cls_skins_FORMS = GetSkin_API_Forms(ObjSkin)
        'vrati objekt
        Return outObj
    End Function
    ''' <summary>
    ''' Maps an index to one of five fixed configs. Any value outside 1 to 5, including 0 and
    ''' negative numbers, falls through to Case Else, so callers never get Nothing.
    ''' </summary>
    Private Function GetSkin_CONFIG_MAIN(ByVal in_index As Integer) As cls_skins_CONFIG
        Select Case in_index
            Case 1
                Return GetSkin_CONFIG_1()
            Case 2
                Return GetSkin_CONFIG_2()
            Case 3
                Return GetSkin_CONFIG_3()
            Case 4
                Return GetSkin_CONFIG_4()
            Case 5
                Return GetSkin_CONFIG_5()
            ' Unknown indexes reuse skin 1, so an index of 9 gives the same colours as index 1.
            Case Else
                Return GetSkin_CONFIG_1()
        End Select
    End Function
#Region "KONFIGURACIJE"
    ''' <summary>
    ''' Skin 1 is also the fallback for bad indexes. It is the only skin with its own Button_FORMS
    ''' colour and the only one with LimeGreen for OK; the others use SpringGreen.
    ''' </summary>
    Private Function GetSkin_CONFIG_1() As cls_skins_CONFIG
        Dim outObj As New cls_skins_CONFIG
        ' The three-argument Color.FromArgb gives a fully opaque colour from red, green and blue
        ' values of 0 to 255.
        outObj.var_Color_Full_MAIN = Color.FromArgb(70, 129, 180) 'BLUE
        outObj.var_Color_Label_ERROR = Color.Red
        outObj.var_Color_Label_OK = Color.LimeGreen
        outObj.var_Color_Label_ADD = Color.FromArgb(208, 200, 52) 'BEZ
        outObj.var_Color_Button_ARTIKLI = Color.FromArgb(120, 120, 120)
        outObj.var_Color_Button_LOGIN = Color.FromArgb(120, 120, 120)
        ' In every other skin this field holds the same (120, 120, 120) value as the ARTIKLI and
        ' LOGIN buttons. Here it takes its own value, so only skin 1 gives form buttons a separate
        ' base colour.
        outObj.var_Color_Button_FORMS = Color.FromArgb(87, 146, 191)
        Return outObj
    End Function
    ''' <summary>
    ''' Skin 2 differs from skins 3 to 5 only in its main and ADD colours. The OK colour and all
    ''' three button bases are the same as theirs.
    ''' </summary>
    Private Function GetSkin_CONFIG_2() As cls_skins_CONFIG
        Dim outObj As New cls_skins_CONFIG
        outObj.var_Color_Full_MAIN = Color.FromArgb(223, 137, 7) 'ORANGE
        outObj.var_Color_Label_ERROR = Color.Red
        outObj.var_Color_Label_OK = Color.SpringGreen
        outObj.var_Color_Label_ADD = Color.FromArgb(150, 150, 150) 'SILVER
        outObj.var_Color_Button_ARTIKLI = Color.FromArgb(120, 120, 120)
        outObj.var_Color_Button_LOGIN = Color.FromArgb(120, 120, 120)
        outObj.var_Color_Button_FORMS = Color.FromArgb(120, 120, 120)
        Return outObj
    End Function
    ''' <summary>
    ''' Here the main colour and the error colour are both Color.Red. Every shade taken from the
    ''' main colour therefore matches the red family used for errors, and error text has the same
    ''' colour as raw-main items such as scroll bars.
    ''' </summary>
    Private Function GetSkin_CONFIG_3() As cls_skins_CONFIG
        Dim outObj As New cls_skins_CONFIG
        outObj.var_Color_Full_MAIN = Color.Red
        outObj.var_Color_Label_ERROR = Color.Red
        outObj.var_Color_Label_OK = Color.SpringGreen
        outObj.var_Color_Label_ADD = Color.Gold
        outObj.var_Color_Button_ARTIKLI = Color.FromArgb(120, 120, 120)
        outObj.var_Color_Button_LOGIN = Color.FromArgb(120, 120, 120)
        outObj.var_Color_Button_FORMS = Color.FromArgb(120, 120, 120)
        Return outObj
    End Function
    ''' <summary>
    ''' Skin 4 sets its main and ADD colours with explicit RGB values. The other five fields match
    ''' skin 3.
    ''' </summary>
    Private Function GetSkin_CONFIG_4() As cls_skins_CONFIG
        Dim outObj As New cls_skins_CONFIG
        outObj.var_Color_Full_MAIN = Color.FromArgb(73, 177, 120) 'GREEN
        outObj.var_Color_Label_ERROR = Color.Red
        outObj.var_Color_Label_OK = Color.SpringGreen
        outObj.var_Color_Label_ADD = Color.FromArgb(255, 212, 0)  'YELLOW
        outObj.var_Color_Button_ARTIKLI = Color.FromArgb(120, 120, 120)
        outObj.var_Color_Button_LOGIN = Color.FromArgb(120, 120, 120)
        outObj.var_Color_Button_FORMS = Color.FromArgb(120, 120, 120)
        Return outObj
    End Function
    ''' <summary>
    ''' Skin 5 uses a main colour with equal red, green and blue parts, so every darker and lighter
    ''' shade taken from it stays in that same neutral range.
    ''' </summary>
    Private Function GetSkin_CONFIG_5() As cls_skins_CONFIG
        Dim outObj As New cls_skins_CONFIG
        outObj.var_Color_Full_MAIN = Color.FromArgb(100, 100, 100)
        outObj.var_Color_Label_ERROR = Color.Red
        outObj.var_Color_Label_OK = Color.SpringGreen
        outObj.var_Color_Label_ADD = Color.LightSteelBlue
        outObj.var_Color_Button_ARTIKLI = Color.FromArgb(120, 120, 120)
        outObj.var_Color_Button_LOGIN = Color.FromArgb(120, 120, 120)
        outObj.var_Color_Button_FORMS = Color.FromArgb(120, 120, 120)
        Return outObj
    End Function
#End Region
#Region "API"
    ''' <summary>
    ''' Derives all control colours from the config. Most come from var_Color_Full_MAIN. The ADD, OK
    ''' and ERROR colours feed highlights, ordered rows and error states. The ARTIKLI and LOGIN
    ''' button bases feed only their own buttons. Changing a base colour in a config therefore moves
    ''' every field below that reads it.
    ''' </summary>
    Private Function GetSkin_API_UC_Main(ByVal inObj As cls_skins_CONFIG) As cls_skins_USER_CONTROLS
        ' A new object is built on each call, so a caller that changes one of its fields does not
        ' affect later results.
        Dim outObj As New cls_skins_USER_CONTROLS
        'UC_MAIN 
        outObj.Main_Panel_BackColor_1 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        ' The _1 and _2 fields form a pair; here they are darker 1 and darker 4 of the main
        ' colour. The same pairing is used for most backgrounds in this method.
        outObj.Main_Panel_BackColor_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        ' The second panel starts transparent, so only its _2 colour, darker 4 of main, adds tint.
        outObj.Main_Panel2_BackColor_1 = Color.Transparent
        outObj.Main_Panel2_BackColor_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        '*********************************************************************************************************************
                outObj.Labels_ForeColor_Main = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
                ' The main label above uses lighter 5. The static labels then step down through
                ' lighter 3, 2 and 1, so each less important label sits closer to the raw main
                ' colour.
                outObj.Labels_ForeColor_Static = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 3)
                outObj.Labels_ForeColor_Static_2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)
                outObj.Labels_ForeColor_Static_3 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)
                ' These two labels take the ADD colour unchanged, so they keep the same hue
                ' whatever the main colour is.
                outObj.Labels_ForeColor_F_Options = inObj.var_Color_Label_ADD
                outObj.Labels_ForeColor_Popust = inObj.var_Color_Label_ADD
                ' Error text is copied straight from the config, so in skin 3 it equals the main
                ' colour itself.
                outObj.Labels_ForeColor_Error = inObj.var_Color_Label_ERROR

        '*********************************************************************************************************************
        ''INFRA GRID
        ''DEFAULT
        outObj.Grid_Color = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 2)
        ' The header background uses the same darker 4 shade as Main_Panel_BackColor_2, and its
        ' text uses lighter 2.
        outObj.Grid_ColHeaderBackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        outObj.Grid_ColHeaderForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)
        ''ROWS
        outObj.Grid_RowBackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 4)
        ' Rows use dark text on a light background: lighter 4 behind darker 5. Alternate rows
        ' change only the background, to lighter 3, and keep the same darker 5 text.
        outObj.Grid_RowForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        outObj.Grid_RowAlterBackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 3)
        outObj.Grid_RowAlterForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        '        ''SELECTED
        outObj.Grid_RowSelectedBackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        ' A selected row flips the normal row scheme to a dark darker 4 background with light
        ' lighter 5 text.
        outObj.Grid_RowSelectedForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        ' Ordered rows take their shades from the OK colour, not the main colour. They are darker
        ' 3 text on a lighter 2 background, so they look the same green family in every skin.
        outObj.Grid_RowOrderedForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Label_OK, 3)
        outObj.Grid_RowOrderedBackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_OK, 2)
        ' A selected ordered row reverses the ordered colours, with lighter 1 text on a darker 3
        ' background.
        outObj.Grid_RowSelected_OrderedForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_OK, 1)
        outObj.Grid_RowSelected_OrderedbackColor = mod_color_get_Color_DARKER(inObj.var_Color_Label_OK, 3)
        ''SCROOL BAR 
        outObj.Grid_Scroolbar_ForeColor = inObj.var_Color_Full_MAIN
        '*********************************************************************************************************************
        ''INFRA GRID POS
        outObj.Grid_PC_ColHeaderBackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        ' The POS grid header is a darker 5 to darker 4 gradient with lighter 2 text. It is darker
        ' than the default grid header, which uses a flat darker 4.
        outObj.Grid_PC_ColHeaderBackColor2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        outObj.Grid_PC_ColHeaderForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)

        ' Rows are transparent, so whatever is behind the grid shows through. The text is the
        ' lightest main shade, lighter 5.
        outObj.Grid_PC_RowBackColor = Color.Transparent
        outObj.Grid_PC_RowForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        ' Row borders use darker 1 and cell borders use darker 5, so lines between cells are
        ' stronger than lines between rows.
        outObj.Grid_PC_RowBorderColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        outObj.Grid_PC_CellBorderColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        'SELEKTOVAN RED
        outObj.Grid_PC_RowSelectedBackColor_1 = Color.Transparent
        ' A selected row fades from transparent into darker 3 of main and shows its text in the
        ' ADD colour.
        outObj.Grid_PC_RowSelectedBackColor_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 3)
        outObj.Grid_PC_RowSelectedForeColor = inObj.var_Color_Label_ADD
        'dodan red
        outObj.Grid_PC_AddRowSelectedBackColor_1 = Color.Transparent
        ' An added row uses the same background as a selected row. Only its text differs, at
        ' lighter 1 of ADD, so the two can be told apart by text colour alone.
        outObj.Grid_PC_AddRowSelectedBackColor_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 3)
        outObj.Grid_PC_AddRowSelectedForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_ADD, 1)
        'selektovana celija
        outObj.Grid_PC_CellSelectedBackColor_1 = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_ADD, 5)
        ' A selected cell is built only from the ADD colour: a lighter 5 to darker 1 gradient with
        ' darker 5 text.
        outObj.Grid_PC_CellSelectedBackColor_2 = mod_color_get_Color_DARKER(inObj.var_Color_Label_ADD, 1)
        outObj.Grid_PC_CellSelectedForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Label_ADD, 5)
        'naruceni red
        outObj.Grid_PC_RowOrderedForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_OK, 2)
        ' This is the reverse of the default grid's ordered row. Here the text is light at lighter
        ' 2 on darker 3, where Grid_RowOrdered uses darker 3 text on lighter 2.
        outObj.Grid_PC_RowOrderedBackColor = mod_color_get_Color_DARKER(inObj.var_Color_Label_OK, 3)


        'scroll bar
        outObj.Grid_PC_Scroolbar_ForeColor = inObj.var_Color_Full_MAIN
        '*********************************************************************************************************************
        'UTAB TER BUTTONS
        outObj.Utab_Ter_Panel_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        ' Tab buttons are a darker 4 to darker 1 gradient with ADD text, set on a lighter 5 panel.
        outObj.Utab_Ter_Button_BackColor_1 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        outObj.Utab_Ter_Button_BackColor_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        outObj.Utab_Ter_Button_ForeColor = inObj.var_Color_Label_ADD

        ' The active tab switches its background to ADD shades, lighter 3 to darker 1, with text
        ' in darker 5 of main so it stays readable on the lighter fill.
        outObj.Utab_Ter_Button_BackColorActive_1 = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_ADD, 3)
        outObj.Utab_Ter_Button_BackColorActive_2 = mod_color_get_Color_DARKER(inObj.var_Color_Label_ADD, 1)
        outObj.Utab_Ter_Button_ForeColorActive = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        '*********************************************************************************************************************
        outObj.Btn_Ter_Stolovi_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        ' All four Stolovi text states get the same lighter 5 value, so the pressed, disabled and
        ' current-Konobar states do not differ in text colour.
        outObj.Btn_Ter_Stolovi_ForeColorPressed = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        outObj.Btn_Ter_Stolovi_ForeColorDisabled = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        outObj.Btn_Ter_Stolovi_ForeColorCurKonobar = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        'MAIN (STO)
        outObj.Btn_BackColor_1 = inObj.var_Color_Full_MAIN
        ' The main button gradient runs from the raw main colour to darker 2, with lighter 4 text.
        outObj.Btn_BackColor_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 2)
        outObj.Btn_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 4)
        'PRESSED
        outObj.Btn_BackColorPressed_1 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        ' Pressed swaps the gradient to darker 1 into lighter 3 and uses darker 5 text, so the
        ' text turns dark on the lighter end.
        outObj.Btn_BackColorPressed_2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 3)
        outObj.Btn_ForeColorPressed = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        '*********************************************************************************************************************
        outObj.Btn_MainKonobar_BackColor_1 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        ' Konobar buttons use a main-colour background, darker 1 to darker 5, with text taken from
        ' ADD.
        outObj.Btn_MainKonobar_BackColor_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        outObj.Btn_MainKonobar_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_ADD, 1)
        'PRESSED
        outObj.Btn_MainKonobar_BackColorPressed_1 = mod_color_get_Color_DARKER(inObj.var_Color_Label_ADD, 2)
        ' When pressed, the Konobar background switches to ADD shades, darker 2 to lighter 2, with
        ' darker 5 ADD text.
        outObj.Btn_MainKonobar_BackColorPressed_2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_ADD, 2)
        outObj.Btn_MainKonobar_ForeColorPressed = mod_color_get_Color_DARKER(inObj.var_Color_Label_ADD, 5)
        '*********************************************************************************************************************
        outObj.TouchArtikli_Panel_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        'main color
        outObj.TouchGrupa_Btn_BackColor_1 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        ' Group buttons sit on a darker 1 panel and use a darker 1 to darker 4 gradient with
        ' lighter 1 ADD text.
        outObj.TouchGrupa_Btn_BackColor_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        outObj.TouchGrupa_Btn_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_ADD, 1)
        'active button (selected passnja)
        outObj.TouchGrupa_Btn_BackColorActive_1 = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_ADD, 1)
        ' The active group button moves to a light ADD gradient, lighter 1 to lighter 3, with dark
        ' darker 5 ADD text.
        outObj.TouchGrupa_Btn_BackColorActive_2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_ADD, 3)
        outObj.TouchGrupa_Btn_ForeColorActive = mod_color_get_Color_DARKER(inObj.var_Color_Label_ADD, 5)
        'TOUCH BUTTON ARTIKALA OSTALI
        outObj.Btn_Artikli_BackColor_1 = mod_color_get_Color_LIGHTER(inObj.var_Color_Button_ARTIKLI, 5)
        ' These come from var_Color_Button_ARTIKLI, which is (120, 120, 120) in all five configs,
        ' so item buttons look the same in every skin.
        outObj.Btn_Artikli_BackColor_2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Button_ARTIKLI, 1)
        outObj.Btn_Artikli_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Button_ARTIKLI, 5)
        'PRESSED
        outObj.Btn_Artikli_BackColorPressed_1 = inObj.var_Color_Button_ARTIKLI
        ' Pressed item buttons run from the raw ARTIKLI colour to darker 5 and switch to lighter 5
        ' text.
        outObj.Btn_Artikli_BackColorPressed_2 = mod_color_get_Color_DARKER(inObj.var_Color_Button_ARTIKLI, 5)
        outObj.Btn_Artikli_ForeColorPressed = mod_color_get_Color_LIGHTER(inObj.var_Color_Button_ARTIKLI, 5)
        '*********************************************************************************************************************
        outObj.Panel_Iznosi_BackColor_1 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        ' The amounts panel fades from lighter 5 to the raw main colour.
        outObj.Panel_Iznosi_BackColor_2 = inObj.var_Color_Full_MAIN

        outObj.Panel_Iznosi_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        ' Amount text uses three dark main shades: darker 5 for values, darker 1 for static text
        ' and darker 3 for discounts.
        outObj.Panel_Iznosi_ForeColor_Static = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        outObj.Panel_Iznosi_ForeColor_Discount = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 3)
        '*********************************************************************************************************************
        outObj.Panel_Bottom_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)
        ' Static bottom text copies the raw main colour. Normal text is lighter 2 and the
        ' please-wait text is lighter 4.
        outObj.Panel_Bottom_ForeColor_Static = inObj.var_Color_Full_MAIN
        outObj.Panel_Bottom_ForeColor_PleaseWait = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 4)

        '*********************************************************************************************************************
        outObj.TextBox_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        ' Text boxes use darker 5 text on a lighter 5 background, the two extreme main shades.
        outObj.TextBox_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        '*********************************************************************************************************************
        outObj.AdminGroupBoxes_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)
        '*********************************************************************************************************************
        outObj.Btn_Admin_BackColor_1 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        ' The admin button group text above uses lighter 2. The normal admin button fades from
        ' lighter 5 to lighter 1 with darker 5 text.
        outObj.Btn_Admin_BackColor_2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)
        outObj.Btn_Admin_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        'Pressed
        outObj.Btn_Admin_BackColorPressed_1 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        ' Pressed admin buttons turn dark, darker 1 to darker 4, with lighter 5 text.
        outObj.Btn_Admin_BackColorPressed_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        outObj.Btn_Admin_ForeColorPressed = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        'DISABLED
        outObj.Btn_Admin_BackColorDisabled_1 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        ' Disabled admin buttons use darker 1 to darker 3 with lighter 1 text, so they are dimmer
        ' than the pressed state's lighter 5 text.
        outObj.Btn_Admin_BackColorDisabled_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 3)
        outObj.Btn_Admin_ForeColorDisabled = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)
        'GOT FOCUS
        outObj.Btn_Admin_BackColorGotFocus_1 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 2)
        ' The focused admin button uses darker 2 to darker 5 with lighter 5 text.
        outObj.Btn_Admin_BackColorGotFocus_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        outObj.Btn_Admin_ForeColorGotFocus = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        'GOT FOCUS & DISABLED
        outObj.Btn_Admin_BackColorGotFocusDisabled_1 = mod_color_get_Color_DARKER(inObj.var_Color_Label_ERROR, 2)
        ' Only the focused and disabled admin button takes its colours from the ERROR colour, as
        ' darker 2 to darker 4 with unshaded error text.
        outObj.Btn_Admin_BackColorGotFocusDisabled_2 = mod_color_get_Color_DARKER(inObj.var_Color_Label_ERROR, 4)
        outObj.Btn_Admin_ForeColorGotFocusDisabled = inObj.var_Color_Label_ERROR
        '*********************************************************************************************************************
        'MAIN TOOLBAR
        outObj.Toolbar_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 2)
        ' The toolbar is darker 2 with lighter 4 text.
        outObj.Toolbar_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 4)
        'HOT TRACK
        outObj.Toolbar_HotTrack_BackColor = inObj.var_Color_Full_MAIN
        ' Hot-tracked items fade from the raw main colour to lighter 2 and use darker 5 text. The
        ' icon area keeps the raw main colour.
        outObj.Toolbar_HotTrack_BackColor2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)
        outObj.Toolbar_HotTrack_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        'ICON AREA
        outObj.Toolbar_IconArea_BackColor = inObj.var_Color_Full_MAIN

        '*********************************************************************************************************************''''''''
        'VIRTUAL KEYPIAD NA LOGIN UC MAIN
        'MAIN
        outObj.Btn_VK_uc_BackColor_1 = mod_color_get_Color_LIGHTER(inObj.var_Color_Button_LOGIN, 5)
        ' Login keypad buttons read var_Color_Button_LOGIN, which has the same value in all five
        ' configs, so they do not change between skins.
        outObj.Btn_VK_uc_BackColor_2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Button_LOGIN, 1)
        outObj.Btn_VK_uc_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Button_LOGIN, 5)
        ''PRESSED
        outObj.Btn_VK_uc_BackColorPressed_1 = inObj.var_Color_Button_LOGIN
        ' Pressed keypad buttons run from the raw LOGIN colour to darker 4 with lighter 5 text.
        outObj.Btn_VK_uc_BackColorPressed_2 = mod_color_get_Color_DARKER(inObj.var_Color_Button_LOGIN, 4)
        outObj.Btn_VK_uc_ForeColorPressed = mod_color_get_Color_LIGHTER(inObj.var_Color_Button_LOGIN, 5)
        '*********************************************************************************************************************
        outObj.lbl_RemoteOrder_Blink_ForeColor1 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 3)
        ' The two remote-order label colours are lighter 3 and lighter 1, two distinct shades of
        ' the main colour.
        outObj.lbl_RemoteOrder_Blink_ForeColor2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)
        ' The caller gets the filled object. Fields of cls_skins_USER_CONTROLS that this method
        ' does not assign keep their default values.
        Return outObj
    End Function
    ''' <summary>
    ''' Builds the form colour set from the same config. Form backgrounds mostly use darker 4 of
    ''' main, and text uses lighter shades of main or the unshaded ERROR, OK and ADD colours.
    ''' </summary>
    Private Function GetSkin_API_Forms(ByVal inObj As cls_skins_CONFIG) As cls_skins_FORMS
        Dim outObj As New cls_skins_FORMS
        ' FORM
        ' TREBALO BI DA BUDE UVEK ISTI SAMO TAMNIJE BOJE
        outObj.Form_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        'F_MAIN_BACK FORM PRING LABEL
        outObj.Form_ForeColor_Main = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        'F_MAIN_BACK FORM PRING LABEL
        outObj.Form_ForeColor_Headline = inObj.var_Color_Full_MAIN
        'F_MAIN_BACK SA KOM SE SORTIRA V_GRID LABEL
        outObj.Form_ForeColor_SortBy = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)
        'F_MAIN_BACK BROJ SLOGOVA U V_GRID LABEL
        outObj.Form_ForeColor_ListCount = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)
        'F_MAIN_BACK FORM PRING LABEL2 I VRENME2
        outObj.Form_ForeColor_Static = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)
        'F_MAIN_BACK SVE OSTALE STVRI
        outObj.Form_ForeColor_Static2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 3)
        'TXT ERROR
        outObj.Form_ForeColor_Error = inObj.var_Color_Label_ERROR
        'TXT OK
        outObj.Form_ForeColor_OK = inObj.var_Color_Label_OK
        'SVE STVRI NA SPECIFICNIJIM POZICIJAMA
        outObj.Form_ForeColor_Description = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2) 'primer: m2 brojevi u kalkulaciji

        'F_OPTIONS uc
        outObj.Foptions_ForeColor = inObj.var_Color_Label_ADD

        'RTEXT
        outObj.RText_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        ' Rich text uses the same darker 4 background as the form, lighter 3 text, and the raw
        ' main colour for the selection. The form's text and description colours above are main
        ' shades, lighter 1 to 5.
        outObj.RText_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 3)
        outObj.RText_ForeColor_Selected = inObj.var_Color_Full_MAIN
        'TEXTBOXevi
        'Got Focus
        outObj.TextBoxGotFocus_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 4)
        ' Focus swaps the text box scheme. A focused box is light, lighter 4 with darker 5 text. A
        ' box without focus takes the form's darker 4 with lighter 1 text.
        outObj.TextBoxGotFocus_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        'Lost Focus
        outObj.TextBoxLostFocus_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        outObj.TextBoxLostFocus_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)

        'PROGRESS BAR
        outObj.Form_ProgressBar_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)
        ' The empty part of the progress bar is darker 4 with lighter 2 text. The filled part
        ' inverts this to darker 5 text on a lighter 2 to raw-main gradient.
        outObj.Form_ProgressBar_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        'popunjeni deo
        outObj.Form_ProgressBar_Fill_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        outObj.Form_ProgressBar_Fill_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)
        outObj.Form_ProgressBar_Fill_BackColor2 = inObj.var_Color_Full_MAIN

        'MSGBOX
        outObj.MsgBox_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        ' The message box shares the form's darker 4 background. Info text uses ADD and error text
        ' uses ERROR, both unshaded.
        outObj.MsgBox_Info_ForeColor = inObj.var_Color_Label_ADD
        outObj.MsgBox_Error_ForeColor = inObj.var_Color_Label_ERROR
        'MSGBOX SA TAJMEROM
        outObj.MsgBox_Timer_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        ' Timed messages use two shades per kind: raw error and darker 2 error for errors, lighter
        ' 2 main and raw main for info.
        outObj.MsgBox_Timer_Error_ForeColor_1 = inObj.var_Color_Label_ERROR
        outObj.MsgBox_Timer_Error_ForeColor_2 = mod_color_get_Color_DARKER(inObj.var_Color_Label_ERROR, 2)
        outObj.MsgBox_Timer_Info_ForeColor_1 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)
        outObj.MsgBox_Timer_Info_ForeColor_2 = inObj.var_Color_Full_MAIN

        'IMAGE LIBRARY
        outObj.ImageLibrary_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 3)

        'PRINT POS
        outObj.Print_POS_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        ' Print POS uses a light lighter 5 background with darker 5 text. Order lines swap to
        ' darker 4 text on lighter 1. The image library background above is lighter 3.
        outObj.Print_POS_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        outObj.Print_POS_Narudzba_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        outObj.Print_POS_Narudzba_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)

        'BUTTONI
        'MAIN
        outObj.Btn_BackColor_1 = mod_color_get_Color_LIGHTER(inObj.var_Color_Button_FORMS, 3)
        ' Form buttons come from var_Color_Button_FORMS, so only skin 1, with its own value there,
        ' changes them. The normal button fades from lighter 3 to the raw FORMS colour with darker
        ' 5 text.
        outObj.Btn_BackColor_2 = inObj.var_Color_Button_FORMS
        outObj.Btn_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Button_FORMS, 5)
        'PRESSED
        outObj.Btn_BackColorPressed_1 = inObj.var_Color_Button_FORMS
        ' Pressed runs from the raw FORMS colour to darker 3 and switches to lighter 5 text.
        outObj.Btn_BackColorPressed_2 = mod_color_get_Color_DARKER(inObj.var_Color_Button_FORMS, 3)
        outObj.Btn_ForeColorPressed = mod_color_get_Color_LIGHTER(inObj.var_Color_Button_FORMS, 5)
        'LOST FOCUS
        outObj.Btn_BackColorLostFocus_1 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 2)
        ' Lost focus reads the main colour instead of FORMS, darker 2 to darker 5 with lighter 1
        ' text, so buttons without focus follow the skin in every config.
        outObj.Btn_BackColorLostFocus_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        outObj.Btn_ForeColorLostFocus = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)

        'VIRTUAL KEYPAD FORMA
        outObj.Form_VK_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        ' The keypad form uses the common darker 4 background. Its text box is darker 5 on lighter
        ' 5, and its label is lighter 5.
        outObj.Btn_VK_TextBox_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        outObj.Btn_VK_TextBox_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        outObj.Btn_VK_Label_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        'MAIN
        outObj.Btn_VK_BackColor_1 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        ' Keypad keys fade from lighter 5 to the raw main colour with darker 5 text.
        outObj.Btn_VK_BackColor_2 = inObj.var_Color_Full_MAIN
        outObj.Btn_VK_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        'PRESSED
        outObj.Btn_VK_BackColorPressed_1 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        ' Pressed keys turn dark, darker 1 to darker 4, with lighter 5 text.
        outObj.Btn_VK_BackColorPressed_2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        outObj.Btn_VK_ForeColorPressed = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)

        'KALENDAR
        outObj.Calendar_Main_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)
        ' The calendar body is a gradient from lighter 2 to darker 2.
        outObj.Calendar_Main_BackColor2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 2)
        'header
        outObj.Calendar_Header_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        ' The header runs from darker 1 to darker 3 with ADD text. Its buttons are lighter 1 with
        ' darker 5 text.
        outObj.Calendar_Header_BackColor2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 3)
        outObj.Calendar_Header_ForeColor = inObj.var_Color_Label_ADD
        outObj.Calendar_Header_Button_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)
        outObj.Calendar_Header_Button_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        'dani
        outObj.Calendar_DaysWeeks_Header_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 2)
        ' Current-month days are lighter 5 and inactive days lighter 1, so inactive days stand out
        ' less from the background.
        outObj.Calendar_Days_Main_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        outObj.Calendar_Days_Inactive_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)
        ' Only the selected day's background comes from ADD, at darker 2. Its text stays lighter 5
        ' of main.
        outObj.Calendar_Days_Selected_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Label_ADD, 2)
        outObj.Calendar_Days_Selected_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 5)
        'disabled
        outObj.Calendar_Disabled_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        ' Disabled calendar parts use darker 4 behind darker 2 text, both dark main shades.
        outObj.Calendar_Disabled_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 2)

        'GRID VIEW
        'DEFUALT
        outObj.Frm_Sel_GridView_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        ' The selection grid uses the form's darker 4 background and darker 1 row borders. Its
        ' header is a darker 5 to darker 4 gradient with lighter 1 text, and row text is lighter
        ' 3.
        outObj.Frm_Sel_GridView_RowBorderColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        outObj.Frm_Sel_GridView_ColHeader_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        outObj.Frm_Sel_GridView_ColHeader_BackColor2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        outObj.Frm_Sel_GridView_ColHeader_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)
        outObj.Frm_Sel_GridView_Row_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 3)
        outObj.Frm_Sel_GridView_Row_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        'RED ERROR
        outObj.Frm_Sel_GridView_Row_Error_ForeColor = inObj.var_Color_Label_ERROR
        ' Error rows keep the normal darker 4 background and change only their text to the raw
        ' ERROR colour. OK rows below do the same with OK.
        outObj.Frm_Sel_GridView_Row_Error_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        'RED OK
        outObj.Frm_Sel_GridView_Row_OK_ForeColor = inObj.var_Color_Label_OK
        outObj.Frm_Sel_GridView_Row_OK_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        'SELECTED
        outObj.Frm_Sel_GridView_SelRow_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 3)
        ' Selected rows turn light, lighter 3 to lighter 1, with darker 5 text.
        outObj.Frm_Sel_GridView_SelRow_BackColor2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)
        outObj.Frm_Sel_GridView_SelRow_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        'select row OK
        outObj.Frm_Sel_GridView_SelRowOK_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 4)
        ' A selected OK row fills with the raw OK colour fading to darker 2 OK, with lighter 4
        ' main text on top.
        outObj.Frm_Sel_GridView_SelRowOK_BackColor = inObj.var_Color_Label_OK
        outObj.Frm_Sel_GridView_SelRowOK_BackColor2 = mod_color_get_Color_DARKER(inObj.var_Color_Label_OK, 2)
        'select row Error
        outObj.Frm_Sel_GridView_SelRowError_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_ERROR, 4)
        ' A selected error row fills from the raw error colour to darker 2 error, with lighter 4
        ' error text.
        outObj.Frm_Sel_GridView_SelRowError_BackColor = inObj.var_Color_Label_ERROR
        outObj.Frm_Sel_GridView_SelRowError_BackColor2 = mod_color_get_Color_DARKER(inObj.var_Color_Label_ERROR, 2)
        'scroolbar 
        outObj.Frm_Sel_GridView_ScroolBar_ForeColor = inObj.var_Color_Full_MAIN




        'BAND 1
        'DEFAULT
        outObj.Frm_Sel_GridView_Band1_RowBorderColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        ' Band 1 rows share the darker 1 border. Their header is darker 3 to darker 2 with
        ' raw-main text, lighter than the top band's darker 5 to darker 4 header.
        outObj.Frm_Sel_GridView_Band1_ColHeader_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 3)
        outObj.Frm_Sel_GridView_Band1_ColHeader_BackColor2 = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 2)
        outObj.Frm_Sel_GridView_Band1_ColHeader_ForeColor = inObj.var_Color_Full_MAIN
        ' Band 1 row text uses ADD on the same darker 4 background, which separates child rows
        ' from the lighter 3 main rows.
        outObj.Frm_Sel_GridView_Band1_Row_ForeColor = inObj.var_Color_Label_ADD
        outObj.Frm_Sel_GridView_Band1_Row_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)

        'selektovan red
        outObj.Frm_Sel_GridView_Band1_SelRow_ForeColor = mod_color_get_Color_DARKER(inObj.var_Color_Label_ADD, 3)
        ' Selected band 1 rows use only ADD shades, a lighter 2 to lighter 4 background with
        ' darker 3 text.
        outObj.Frm_Sel_GridView_Band1_SelRow_BackColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_ADD, 2)
        outObj.Frm_Sel_GridView_Band1_SelRow_BackColor2 = mod_color_get_Color_LIGHTER(inObj.var_Color_Label_ADD, 4)

        '***************************************************************************************************************************************
        ' IZVESTAJI CHART
        '***************************************************************************************************************************************
        'promeni boju prikaza AREA
        outObj.Chart_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 4)
        'promeni boju prikaza TEKSTA(BEZ SERIJA)
        outObj.Chart_CharText_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 1)
        'promeni boju prikaza AXIS (SERIJA)
        outObj.Chart_AsixLabels_ForeColor = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 2)
        'promeni boju stubov
        outObj.Chart_Color_Begin = mod_color_get_Color_LIGHTER(inObj.var_Color_Full_MAIN, 3)
        ' Chart bars fade from lighter 3 of main to darker 1. The area above uses darker 4, with
        ' lighter 1 text and lighter 2 axis labels, and grid lines use the raw main colour.
        outObj.Chart_Color_End = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 1)
        'promeni boju mreze iza stubova
        outObj.Chart_GridLines_Color = inObj.var_Color_Full_MAIN

        'LEGENDA 
        'promeni boju legende
        outObj.Chart_Legend_BackColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 3)
        ' The legend is darker 3 with darker 5 labels and a raw main-colour border.
        outObj.Chart_Legend_LabelColor = mod_color_get_Color_DARKER(inObj.var_Color_Full_MAIN, 5)
        outObj.Chart_Legend_BorderColor = inObj.var_Color_Full_MAIN

        ' Returns the filled forms object. Fields of cls_skins_FORMS that this method does not
        ' assign keep their default values.
        Return outObj
    End Function
#End Region
End Module
