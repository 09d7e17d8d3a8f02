Public Class frm_Osnovno_DOBAVLJACI_List

    ''################################################################################################################
    ''#####################################  MAIN VARIABLES DECLARATION   ############################################
    ''################################################################################################################
    Public Var_CurrentList_Obj As cls_osn_DOBAVLJAC_List

    ''################################################################################################################
    ''#####################################  SUB NEW / SUB DISPOSE   #################################################
    ''################################################################################################################
    Public Sub New()
        Try
            ''################################################################################################################
            ''#####################################  DESIGNER PART -- DO NOT EDIT   ##########################################
            ''################################################################################################################
            ' This call is required by the Windows Form Designer.
            Me.InitializeComponent()

            ''################################################################################################################
            ''#####################################  REST INITILIZE CODE  ####################################################
            ''################################################################################################################
            '' DESIGN PART : set empty string to hide lable 
            Me.lbl_search.Text = ""
            '' ## INSERT GUI DESIGN SETTING WHICH CANNOT BE STORED IN PROPERY WINDOW AND MUST BE SET BY CODE
            Call Display_GUI()
            '' RESOURCE PART
            Call SetAllStaticStrings()

            'DIZAJN DODATAK: AKO NEMA KEYBOARD ZA SEARCH ONDA SAKRI TU LABELU I LABELU ZA TEKST
            If varConfig_ADVANCED_SEARCH = False Then
                Me.lbl_stat_2.Visible = False
                Me.lbl_search.Visible = False
            End If

            '####################################################################################################################
            '#################################  LOAD SCREEN POSITION AND SIZE SETTINGS   ########################################
            '####################################################################################################################
            'DESIGN PART: GUI setting - set FormBorderStyle property on FixedSingle for BluePOS Toolbar visible or None for no toolbar visibling
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''################################################################################################################
    ''#####################################  SUB FORM EVENTS   #######################################################
    ''################################################################################################################
    '** 2.2.	ON FORM_KEY_DOWN
    Private Sub frm_Osnovno_DOBAVLJACI_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2
                    Call StartOption_DOBAVLJACI_REDOSLJED()

                Case Keys.F5
                    Call StartOption_DOBAVLJACI_UPIS()

                Case Keys.F6
                    Call StartOption_DOBAVLJACI_IZMJENA()

                Case Keys.F7
                    Call StartOption_DOBAVLJACI_TISAK()

                Case Keys.F8
                    Call StartOption_DOBAVLJACI_BRISI()

                Case Keys.Enter
                    Call StartOption_DOBAVLJACI_PREGLED_PODATAKA()

                Case Keys.F10
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    Call StartOption_PONISTI_PRETRAGU()

                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.F3

                Case Keys.F4

                Case Keys.F9

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''################################################################################################################
    ''#####################################  SUB DATA FUNCTIONS   ####################################################
    ''################################################################################################################
    Public Sub SetData(InObj As cls_osn_DOBAVLJAC_List)
        Try
            Me.Var_CurrentList_Obj = InObj
            Me.UltraGrid_Main.DataSource = Var_CurrentList_Obj.Lista_DView
            Var_CurrentList_Obj.SortBy_Index = 1 '' default sort is by name
            Call Apply_GridListSort() '' apply sort after bind
            Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_DOBAVLJACI & " " & CStr(Me.UltraGrid_Main.Rows.Count)
        Catch ex As Exception
            Dim msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("8652670002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            '' Labels form
            Me.lbl_stat_2.Text = str_PT_PRETRAGA

            Me.Text = str_Admin_ListBig_MainString_DOBAVLJACI '' Naslov forme 
            Me.lbl_main.Text = str_Admin_ListBig_MainString_DOBAVLJACI '' glavni naslov
            Me.lab_F_options_1.Text = str_Admin_ListBig_Foption1_DOBAVLJACI
            Me.lab_F_options_2.Text = str_Admin_ListBig_Foption2_DOBAVLJACI

            '' Buttons 
            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            Me.UltraButton_Upis.Text = str_Btn_UNOS
            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA
            Me.UltraButton_Brisi.Text = str_Btn_BRISI
            Me.UltraButton_Tisak.Text = str_Btn_ISPIS
            Me.UltraButton_PregledPodataka.Text = str_Btn_DETALJNI_PRIKAZ
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub Apply_GridListSort()
        Try
            Select Case Var_CurrentList_Obj.SortBy_Index
                Case 1 '' po nazivu
                    Var_CurrentList_Obj.Lista_DView.Sort = "do_name"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV

                Case 2 '' po adresi
                    Var_CurrentList_Obj.Lista_DView.Sort = "do_adresa"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_ADRESA
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_ADRESA

                Case 3 '' po mjestu
                    Var_CurrentList_Obj.Lista_DView.Sort = "do_mjesto"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_MJESTO
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_MJESTO

            End Select
        Catch ex As Exception
            Dim msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("8652670004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Function CreateSortByList_Dobavljaci() As DataTable
        Dim tblpom As New DataTable
        tblpom.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        tblpom.Columns.Add("SortByName", Type.GetType("System.String"))

        tblpom.Rows.Add(New Object() {1, str_SortBy_NAZIV})
        tblpom.Rows.Add(New Object() {2, str_SortBy_ADRESA})
        tblpom.Rows.Add(New Object() {3, str_SortBy_MJESTO})

        Return tblpom
    End Function

    ''################################################################################################################
    ''#####################################  SUB GUI MAIN FUNCTIONS   ################################################
    ''################################################################################################################
    Private Sub Display_GUI()
        Try
            ''####################################### GENERAL GUI MAIN #######################################################
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ''####################################### GLAVNA LABELA ##########################################################
            ''labels
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            Call SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_sortBy)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_search)


            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            ''####################################### GRID - GLAVNI PODATKA ##################################################
            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)


            ''####################################### BUTTONS ################################################################
            'ULTRA buttons
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Upis)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PregledPodataka)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            'UP DOWN
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ''
            ''###################################################################################################
            ''###################################### APPLY WORKING PROGRAM DESIGN ###############################
            ''###################################################################################################
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                '' #### Global PC Basic setting 
                Me.PanelMain2.Dock = DockStyle.Fill

                '' ## PANEL MAIN 2
                '' maximise the grid to fill whole rest of space
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                '' Remove all Automatic GUI Components
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                '' remove bottom buttons
                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Upis.Visible = False
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Brisi.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_PregledPodataka.Visible = False
                Me.UltraButton_Cancel.Visible = False

                '' remove up down buttons
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                '' show f options labels
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True

            Else
                ''
                ''###################################################################################################
                ''###################################### APPLY WORKING TOUCH DESIGN #################################
                ''###################################################################################################

                ''
                '' RESTORE GUI COMPONENTS IN TOUCH VERSION
                ''
                '' Bottom buttons visible
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Upis.Visible = True
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Brisi.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_PregledPodataka.Visible = True
                Me.UltraButton_Cancel.Visible = True

                '' up down buttons visible
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                '' f options invisible
                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ''##############################################################################################
            ''##############################################################################################
            ''############################# START BUTTON UP DOWN PAGE NAVIGATION ###########################
            ''##############################################################################################
            ''##############################################################################################
            Dim temp_num As Integer = 5 'total number of buttons in a list
            Dim objPanel_Height As Integer = Me.Panel_Buttons_UpDown.Height
            Dim temp_button_height As Integer = CInt((objPanel_Height - (temp_num - 1) * var_RazmakIzmedjuBotuna) / temp_num)

            '' sve visine buttona su jednake
            Me.UltraButton_page_up.Height = temp_button_height
            Me.UltraButton_up.Height = temp_button_height
            Me.UltraButton_down.Height = temp_button_height
            Me.UltraButton_page_down.Height = temp_button_height
            Me.UltraButton_Keyboard.Height = temp_button_height

            '' Y pozicije razmaknuti za visinu buttona i razmak medju buttonima ( inicijalna pozicija x ostaje)
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, temp_button_height + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * temp_button_height + 2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * temp_button_height + 3 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_Keyboard.Location = New Point(Me.UltraButton_Keyboard.Location.X, (4 * temp_button_height + 4 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_Keyboard.Height = objPanel_Height - Me.UltraButton_Keyboard.Location.Y
            ''##############################################################################################
            ''##############################################################################################
            ''############################# END BUTTON UP DOWN PAGE NAVIGATION #############################
            ''##############################################################################################
            ''##############################################################################################
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            ''##############################################################################################
            ''##############################################################################################
            ''############################# START BUTTON BOTTOM BUTTONS  #############################
            ''##############################################################################################
            ''##############################################################################################
            Dim Button_Num As Integer = 7 'total number of buttons in a list
            Dim objPanel_Width As Integer = Me.Panel_Bottom_Buttons.Width   ' get total width of a panel
            Dim objPanel_Height As Integer = Me.Panel_Bottom_Buttons.Height   ' get total height of a panel
            Dim temp_button_width As Integer = CInt((objPanel_Width - (Button_Num - 1) * var_RazmakIzmedjuBotuna) / Button_Num)

            '' sve sirine buttona su jednake
            Me.UltraButton_Redoslijed.Width = temp_button_width
            Me.UltraButton_Upis.Width = temp_button_width
            Me.UltraButton_Izmjena.Width = temp_button_width
            Me.UltraButton_Brisi.Width = temp_button_width
            Me.UltraButton_PregledPodataka.Width = temp_button_width
            Me.UltraButton_Tisak.Width = temp_button_width
            Me.UltraButton_Cancel.Width = temp_button_width

            '' x pozicije razmaknute za sirinu buttona i razmak medju buttonima ( inicijalna pozicija y ostaje)
            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Upis.Location = New Point((temp_button_width + var_RazmakIzmedjuBotuna), Me.UltraButton_Upis.Location.Y)
            Me.UltraButton_Izmjena.Location = New Point((2 * temp_button_width + 2 * var_RazmakIzmedjuBotuna), Me.UltraButton_Izmjena.Location.Y)
            Me.UltraButton_Brisi.Location = New Point((3 * temp_button_width + 3 * var_RazmakIzmedjuBotuna), Me.UltraButton_Brisi.Location.Y)
            Me.UltraButton_PregledPodataka.Location = New Point((4 * temp_button_width + 4 * var_RazmakIzmedjuBotuna), Me.UltraButton_PregledPodataka.Location.Y)
            Me.UltraButton_Tisak.Location = New Point((5 * temp_button_width + 5 * var_RazmakIzmedjuBotuna), Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New Point((6 * temp_button_width + 6 * var_RazmakIzmedjuBotuna), Me.UltraButton_Cancel.Location.Y)

            '' podesi zadnji width buttona da bude do kraja prozora
            Me.UltraButton_Cancel.Width = objPanel_Width - Me.UltraButton_Cancel.Location.X
            ''gubici 1px zbog toga sto se razmak rupra u decimalama jer se zaokruzuju - 
            ''BITNO JE GDA PRVI I ZADNJI BUTTON UVIJEK IMAJU LIJEVU I DESNU GRANIKA DO JULTRABABR-A STO VISE LIJEVO I DESNO 
            ''jer onda zadnji button preuzima razliku koja je ravna zbroju gubitaka od zaokruzivanja s ostalog kontrola

            ''##############################################################################################
            ''##############################################################################################
            ''############################# END BUTTON BOTTOM BUTTONS ######################################
            ''##############################################################################################
            ''##############################################################################################
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Search_Resize(sender As System.Object, e As System.EventArgs) Handles panel_pretraga.Resize
        Try
            '' podesavaj velicine po defaultnim postavkama i ako su te velicine prevelike
            Dim Panel_Width As Integer = Me.panel_pretraga.Width

            Me.lbl_stat_2.Width = CInt((Panel_Width / 2) - 10)
            Me.lbl_search.Width = CInt((Panel_Width / 2) - 10)

            '' x pozicije razmaknute za sirinu labele ( inicijalna pozicija y ostaje)
            Me.lbl_stat_2.Location = New Point(5, 0)
            Me.lbl_search.Location = New Point(CInt((Panel_Width / 2) + 5), 0)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''################################################################################################################
    ''#####################################  SUB GRID MAIN FUNCTIONS   ###############################################
    ''################################################################################################################
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            If varConfig_ADVANCED_SEARCH = True Then

                If Not Char.IsControl(e.KeyChar) Then
                    ''only append new letter - this is more likely desing decition 
                    ''must be for every program
                    Me.lbl_search.Text = Me.lbl_search.Text & e.KeyChar.ToString 'a add the letter on the end
                    Call Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)
                End If
            Else
                '' if not advanced serach - jsut row select
                Call mod_ultra_grid_SelectRow_ByFirstLetter(Me.UltraGrid_Main, "do_name", e.KeyChar)
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid_Main.KeyUp
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                Select Case e.KeyValue
                    Case 8 ''delete seach - delete letter
                        If Me.lbl_search.Text <> "" Then
                            Me.lbl_search.Text = Me.lbl_search.Text.Substring(0, Me.lbl_search.Text.Length - 1)
                            Call Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)
                        End If
                End Select
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub Grid_START_SEARCH_ADVANCED_MAIN(ByVal search_text As String)
        Try
            Me.Var_CurrentList_Obj.Filter_Search_Text = search_text

            Dim temp_string As String
            temp_string = "do_name LIKE'%" & Replace(Me.Var_CurrentList_Obj.Filter_Search_Text, "'", "''") & "%'"

            Me.Var_CurrentList_Obj.Lista_DView.RowFilter = temp_string
            Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_DOBAVLJACI & " " & CStr(Me.UltraGrid_Main.Rows.Count)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ''##############################################################################################
            ''##############################################################################################
            ''############################# START COLUMNS SETTINGS #########################################
            ''##############################################################################################
            ''##############################################################################################
            '' data row setup - Format - Alignmentto set columns alignment (left,center, right)
            '' header Alignmentt use for setting culumns header text alignment ( used only in verticla kolumns format 

            'GENERAL SETTING
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            '' aply SIZE FONT
            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_OSNOVNO

            'SPECIFIC SETTINGS
            'setup all columns that are used with exact property
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "do_name", str_GridHeader_IME_DOBAVLJACA, "", 180, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "do_sifra", str_GridHeader_SIFRA, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "do_oib", str_GridHeader_OIB, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "do_maticni_broj", str_GridHeader_MB, "", 90, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "do_adresa", str_GridHeader_ADRESA, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "do_mjesto", str_GridHeader_MJESTO, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "do_tel", str_GridHeader_TELEFON, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)


            ''##############################################################################################
            ''##############################################################################################
            ''############################# END COLUMNS SETTINGS ###########################################
            ''##############################################################################################
            ''##############################################################################################
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_up.Click
        Try
            Dim objButton As Infragistics.Win.Misc.UltraButton
            objButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            '' same code for all grid search list
            Call mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, objButton.Name)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''################################################################################################################
    ''#####################################  SUB BUTTON MAIN FUNCTIONS   #############################################
    ''################################################################################################################
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Tisak.Click, UltraButton_Upis.Click, UltraButton_Redoslijed.Click, UltraButton_Izmjena.Click, UltraButton_Cancel.Click, UltraButton_Brisi.Click, UltraButton_Keyboard.Click, UltraButton_PregledPodataka.Click
        Try
            Dim objButton As Infragistics.Win.Misc.UltraButton
            objButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case objButton.Name

                Case "UltraButton_Redoslijed"
                    Call StartOption_DOBAVLJACI_REDOSLJED()

                Case "UltraButton_Upis"
                    Call StartOption_DOBAVLJACI_UPIS()

                Case "UltraButton_Izmjena"
                    Call StartOption_DOBAVLJACI_IZMJENA()

                Case "UltraButton_Brisi"
                    Call StartOption_DOBAVLJACI_BRISI()

                Case "UltraButton_Tisak"
                    Call StartOption_DOBAVLJACI_TISAK()

                Case "UltraButton_Keyboard"
                    ''SEARCH BOX NA KEYBOARD
                    memFrm_Touch_Keyboard_FULL.SetData("", 20, str_Admin_ListBig_KeyboardMsg)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        ''################### START SEARCH FROM ADMIN LIST
                        If varConfig_ADVANCED_SEARCH = True Then
                            '' replace search text with text from keyboard
                            Me.lbl_search.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                            Call Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)
                        Else
                            '' if not advanced serach - jsut row select
                            If memFrm_Touch_Keyboard_FULL.keyboard_string <> "" Then
                                Call mod_ultra_grid_SelectRow_ByFirstLetter(Me.UltraGrid_Main, "do_name", memFrm_Touch_Keyboard_FULL.keyboard_string.Substring(0, 1))
                            End If
                        End If
                        ''################### END SEARCH FROM ADMIN LIST
                    End If
                Case "UltraButton_PregledPodataka"
                    Call StartOption_DOBAVLJACI_PREGLED_PODATAKA()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PONISTI_PRETRAGU()
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                Me.lbl_search.Text = ""
                Call Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''################################################################################################################
    ''##################################### MAIN SORT AND SREACH FUNCTIONS PER FORM - CHANGE ONLY MAIN VARIABLES #####
    ''################################################################################################################
    Public Sub StartOption_DOBAVLJACI_REDOSLJED()
        Try
            Dim frm2 As New frm_Pub_LIST_SELECT_SORTBY
            frm2.SetData(CreateSortByList_Dobavljaci) '' u zagradi ime f-je koja vraca datatable spreman za prikaz u ultragridu - popunjeno SortIndex i SortDescription
            frm2.ShowDialog()
            If frm2.DialogResult = Windows.Forms.DialogResult.OK Then
                '' sort data
                Var_CurrentList_Obj.SortBy_Index = CInt(frm2.sel_SortByRow.Cells("SortIndex").Value)
                Apply_GridListSort()
            End If

        Catch ex As Exception
            Dim msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("8652670017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_DOBAVLJACI_UPIS()
        Try
            ''pokreni format za unos novog
            Dim frm As New frm_Osnovno_DOBAVLJACI_Item
            frm.SetData(Nothing, Enum_DialogMode.VIEW_NEW)
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                '' get added and updated opbect from entity window
                Dim tempBrand As cls_osn_DOBAVLJAC_Item
                tempBrand = frm.varCurrentDobavljac

                '' Adding data to grid required two steps adding to data rows list (var_CurrentList_Obj  - main source, 
                ''      ( filter and search is used only for grid to decide what's wiil be displayed)
                Dim datarow_add As DataRowView
                datarow_add = Me.Var_CurrentList_Obj.Lista_DView.AddNew
                datarow_add.Item("do_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(tempBrand.ID)
                datarow_add.Item("do_name") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Naziv)
                datarow_add.Item("do_adresa") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Adresa)
                datarow_add.Item("do_mjesto") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Mjesto)
                datarow_add.Item("do_maticni_broj") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.MB)
                datarow_add.Item("do_oib") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.OIB)
                datarow_add.Item("do_tel") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Tel)
                datarow_add.Item("do_fax") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Fax)
                datarow_add.Item("do_ziro_racun") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.ZiroRacun)
                datarow_add.Item("do_kontakt_osoba") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.KontaktOsoba)
                datarow_add.Item("do_kontakt_osoba_mob") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.KontaktOsoba_Mob)
                datarow_add.Item("do_biljeska") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Zabiljeska)
                datarow_add.Item("do_time_inserted") = mod_convert_data_APP_To_DB_Get_DATE(tempBrand.VrijemeUnosa)
                datarow_add.Item("do_state") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Drzava)
                datarow_add.Item("do_porezni_broj") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.PorezniBroj)
                datarow_add.Item("do_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Sifra)
                datarow_add.EndEdit()

                '' nakon unosa novog reda 
                Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "do_id_pk", CStr(tempBrand.ID)) '' vrati marker na pravi red

                '' update grid list title
                Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_DOBAVLJACI & " " & CStr(Me.UltraGrid_Main.Rows.Count)
            End If
        Catch ex As Exception
            Dim msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("8652670018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_DOBAVLJACI_IZMJENA()
        Try
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then   '' bez aktivnog reda u datagridu ne moze doc do podatak za edit
                Dim gridrow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow
                Dim MainEditObj As New cls_osn_DOBAVLJAC_Item
                ''prebacivanje podataka iz griard reda u objekt
                MainEditObj.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(gridrow.Cells("do_id_pk").Value))
                MainEditObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_name").Value)
                MainEditObj.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_adresa").Value)
                MainEditObj.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_mjesto").Value)
                MainEditObj.MB = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_maticni_broj").Value)
                MainEditObj.OIB = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_oib").Value)
                MainEditObj.Tel = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_tel").Value)
                MainEditObj.Fax = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_fax").Value)
                MainEditObj.ZiroRacun = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_ziro_racun").Value)
                MainEditObj.KontaktOsoba = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_kontakt_osoba").Value)
                MainEditObj.KontaktOsoba_Mob = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_kontakt_osoba_mob").Value)
                MainEditObj.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_biljeska").Value)
                MainEditObj.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(gridrow.Cells("do_time_inserted").Value)
                MainEditObj.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_state").Value)
                MainEditObj.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_porezni_broj").Value)
                MainEditObj.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_sifra").Value)

                '' pokreni format za edit postojeceg
                Dim frm As New frm_Osnovno_DOBAVLJACI_Item
                frm.SetData(MainEditObj, Enum_DialogMode.VIEW_EDIT)
                frm.ShowDialog()
                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    '' ako je uspjesno editiran rekod
                    Dim tempBrand As cls_osn_DOBAVLJAC_Item
                    tempBrand = frm.varCurrentDobavljac

                    '' print updated data into active grid row
                    gridrow.Cells("do_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(tempBrand.ID)
                    gridrow.Cells("do_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Naziv)
                    gridrow.Cells("do_adresa").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Adresa)
                    gridrow.Cells("do_mjesto").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Mjesto)
                    gridrow.Cells("do_maticni_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.MB)
                    gridrow.Cells("do_oib").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.OIB)
                    gridrow.Cells("do_tel").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Tel)
                    gridrow.Cells("do_fax").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Fax)
                    gridrow.Cells("do_ziro_racun").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.ZiroRacun)
                    gridrow.Cells("do_kontakt_osoba").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.KontaktOsoba)
                    gridrow.Cells("do_kontakt_osoba_mob").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.KontaktOsoba_Mob)
                    gridrow.Cells("do_biljeska").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Zabiljeska)
                    gridrow.Cells("do_time_inserted").Value = mod_convert_data_APP_To_DB_Get_DATE(tempBrand.VrijemeUnosa)
                    gridrow.Cells("do_state").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Drzava)
                    gridrow.Cells("do_porezni_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.PorezniBroj)
                    gridrow.Cells("do_sifra").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempBrand.Sifra)


                    ''update to upfate all hidden data
                    Me.UltraGrid_Main.UpdateData()

                    '' nakon editiranja reda
                    Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "do_id_pk", CStr(tempBrand.ID)) '' vrati marker na pravi red
                    Me.UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(gridrow)   '' scroll into view
                End If
            End If


        Catch ex As Exception
            Dim msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("8652670019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_DOBAVLJACI_PREGLED_PODATAKA()
        Try
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then   '' bez aktivnog reda u datagridu ne moze doc do podataka za pregled
                Dim gridrow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow
                Dim MainEditObj As New cls_osn_DOBAVLJAC_Item

                MainEditObj.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(gridrow.Cells("do_id_pk").Value))
                MainEditObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_name").Value)
                MainEditObj.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_adresa").Value)
                MainEditObj.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_mjesto").Value)
                MainEditObj.MB = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_maticni_broj").Value)
                MainEditObj.OIB = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_oib").Value)
                MainEditObj.Tel = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_tel").Value)
                MainEditObj.Fax = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_fax").Value)
                MainEditObj.ZiroRacun = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_ziro_racun").Value)
                MainEditObj.KontaktOsoba = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_kontakt_osoba").Value)
                MainEditObj.KontaktOsoba_Mob = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_kontakt_osoba_mob").Value)
                MainEditObj.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_biljeska").Value)
                MainEditObj.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(gridrow.Cells("do_time_inserted").Value)
                MainEditObj.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_state").Value)
                MainEditObj.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_porezni_broj").Value)
                MainEditObj.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_sifra").Value)

                '' pokreni format za pregled postojeceg
                Dim frm As New frm_Osnovno_DOBAVLJACI_Item
                frm.SetData(MainEditObj, Enum_DialogMode.VIEW_READONLY)
                frm.ShowDialog()


            End If
        Catch ex As Exception
            Dim msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("8652670020" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_DOBAVLJACI_BRISI()
        Try
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then   '' postoji aktivni red 
                Dim gridrow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow
                Dim BrisiID As Integer = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(gridrow.Cells("do_id_pk").Value))
                Dim ActiveRowIndex As Integer
                Dim ItemName As String = mod_convert_data_DB_To_APP_Get_TEXT(gridrow.Cells("do_name").Value)
                ActiveRowIndex = Me.UltraGrid_Main.ActiveRow.Index

                '' check if supplier is used anywhere - then it cannot be deleted
                '' dbase checkup
                Dim tempDDS As DataSet
                ''------------------------------------------------------------------
                tempDDS = var_DatabaseObject.DBase_DeleteInfo_DOBAVLJACI(BrisiID)

                ''
                '' if there is used data show info window to tell user
                ''
                If tempDDS.Tables(0).Rows.Count <> 0 Then
                    Dim frm As New frm_Osn_DELETE_Error()
                    frm.DisplayData(ItemName, Enum_Form_Data_DeleteError.DOBAVLJACI, tempDDS)
                    frm.ShowDialog()
                    Exit Sub
                End If

                '' provjeri zelis li obrisati
                Dim frm2 As New frm_Pub_MESSAGEBOX(str_frmDOBAVLJAClist_AskDelete, Enum_MessageBox.MSG_QUESTION)
                frm2.ShowDialog()
                If frm2.DialogResult = Windows.Forms.DialogResult.OK Then
                    '' refresh app form and processing messages to left time form to repaint before delete
                    ''cause that is the problem that when deleted grid doesnt end refreshing and remaind text on the screan
                    Me.Refresh()
                    Application.DoEvents()

                    '' obrisi dobavljaca
                    var_DatabaseObject.DBase_Delete_DOBAVLJACI(BrisiID)

                    '' obrisi iz griarda
                    gridrow.Delete(False)   '' false = bez confirm mesagge

                    '' nakon brisanja reda postavi marker na red s istim indeksom
                    Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, ActiveRowIndex)

                    '' update grid list title
                    Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_DOBAVLJACI & " " & CStr(Me.UltraGrid_Main.Rows.Count)
                End If
            End If
        Catch ex As Exception
            Dim msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(msg, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_log_ErrorFileWrite("8652670021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_DOBAVLJACI_TISAK()
        Try
            ''#####################################################################################################################################################################
            ''#####################################################################################################################################################################
            ''                   PRINT - SELECT  PRINT FORMAT   ( additional - for repot template and variables)
            ''#####################################################################################################################################################################
            ''#####################################################################################################################################################################

            Dim frm As New frm_Pub_PRINT_SELECT
            frm.ShowDialog()
            Me.Refresh()
            Application.DoEvents()


            ''
            ''#####################################################################################################################################################################
            ''      PRINT LOGIC
            ''#####################################################################################################################################################################
            ''
            Select Case frm.v_Selected_Index
                Case 1  '' Pos 
                    Call StartOption_DOBAVLJACI_PRINT_POS()
                Case 2  '' A4
                    Call StartOption_DOBAVLJACI_PRINT_A4()
                Case 3  '' Pdf
                    Call StartOption_DOBAVLJACI_CREATE_PDF()
                Case 4  '' Excel
                    Call StartOption_DOBAVLJACI_CREATE_EXCEL()
                Case 5  '' Email
                    Call StartOption_DOBAVLJACI_EMAIL_SEND()
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '''################################################################################################################
    '''#####################################  CHANGE ONLY MAIN OBJECT AND PRODUCE REPORT TEMPLATES ####################
    '''################################################################################################################
    Public Sub StartOption_DOBAVLJACI_PRINT_POS()
        Try
            Dim frm2 As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            frm2.SetPrintObjectAndIndex(Me.Var_CurrentList_Obj, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_DOBAVLJACA)
            frm2.ShowDialog()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670023" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_DOBAVLJACI_PRINT_A4()
        Try
            Dim frm2 As New frm_Pub_PRINT_A4
            frm2.StartPrint_A4_SetData(Me.Var_CurrentList_Obj, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_DOBAVLJACA)
            frm2.ShowDialog()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("8652670024" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_DOBAVLJACI_CREATE_PDF()
        Try
            '' setaj naziv filea za pdf i excel
            Dim _file_name As String = ""
            _file_name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_DOBAVLJACI

            ''
            '' tisak liste dobavljaca u PDF
            ''
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_DOBAVLJACA, _file_name, Me.Var_CurrentList_Obj)
        Catch ex As Exception
            Dim frm2 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm2.ShowDialog()
            Call mod_log_ErrorFileWrite("8652670025" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_DOBAVLJACI_CREATE_EXCEL()
        Try
            '' setaj naziv filea za pdf i excel
            Dim _file_name As String = ""
            _file_name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_DOBAVLJACI

            ''
            '' tisak liste dobavljaca u Excel
            ''
            mod_print_excel_CREATE_EXCEL(CType(5, Enum_PrintIndex), _file_name, Me.Var_CurrentList_Obj, Me.UltraGrid_Main)

        Catch ex As Exception
            Dim frm2 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm2.ShowDialog()
            Call mod_log_ErrorFileWrite("8652670026" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_DOBAVLJACI_EMAIL_SEND()
        Try
            '' setaj naziv filea za pdf i excel
            Dim _file_name As String = ""
            _file_name = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_DOBAVLJACI

            ''
            '' slanje liste dobavljaca e-mailom
            ''
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_DOBAVLJACA, _file_name, Me.Var_CurrentList_Obj)
        Catch ex As Exception
            Dim frm2 As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm2.ShowDialog()
            Call mod_log_ErrorFileWrite("8652670027" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
