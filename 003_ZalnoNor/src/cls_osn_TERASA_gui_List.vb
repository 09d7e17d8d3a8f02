' Builds the terasa and stol picker and keeps it up to date. The constructor turns each DataTable
' of the supplied dataset into one cls_osn_TERASA_gui_Item, puts its terasa button on
' v_Panel_TERASE and its stol panel on v_Panel_STOLOVI, and forwards the item's click events
' through this class. Terasa buttons are laid out as a grid whenever v_Panel_TERASE resizes, and a
' terasa click shows that item's stol panel and hides the one flagged as selected. The display
' methods repaint stol buttons from query rows by matching the stol ID kept in each button's Tag,
' and the Rest functions read back, select, add, remove or save stolovi. Every method logs and
' swallows its exceptions, so callers get Nothing, False or partial results instead of an
' exception.
Imports Infragistics.Win.Misc
Public Class cls_osn_TERASA_gui_List

#Region "Class variables"

    ''' <summary>
    ''' Source data from the constructor: its dataset supplies one DataTable per terasa, and its
    ''' Stolovi_Dtable is the master list that Rest_Functions_Get_STOLOVI_DTABLE_FREE checks against
    ''' the buttons.
    ''' </summary>
    Public Obj_TeraseStoloviObj As cls_osn_TERASE_STOLOVI_List

    ''' <summary>
    ''' One item per DataTable, in dataset order. That order sets the grid order in
    ''' Panel_Resize_TERASE and decides which terasa Rest_Functions_Select_TERASA_FIRST picks.
    ''' </summary>
    Public v_cls_osn_TERASA_gui_Item_ListOf_TERASE As New List(Of cls_osn_TERASA_gui_Item)
    ''' <summary>
    ''' Hosts every item's stol panel, all docked to fill the same area. Which one shows depends
    ''' only on each panel's Visible flag.
    ''' </summary>
    Public v_Panel_STOLOVI As New Panel
    ''' <summary>
    ''' Hosts the terasa buttons. Their size and position are recomputed on each Resize, not set
    ''' when they are added.
    ''' </summary>
    Public v_Panel_TERASE As New Panel
    ''' <summary>
    ''' Row count from the last layout pass.
    ''' </summary>
    Public v_Panel_TERASE_Heigth As Integer
    ''' <summary>
    ''' Column count from the last layout pass. Layout overwrites it with the button count of the
    ''' last row, so after a resize it holds that count and not the column count of the first rows.
    ''' </summary>
    Public v_Panel_TERASE_Width As Integer

    ''' <summary>
    ''' Raised again unchanged whenever any item reports a stol click, so the form listens to this
    ''' class alone and not to each item.
    ''' </summary>
    Public Event Event_Button_STOL_Clicked(ByVal Stol_TAG As cls_osn_TERASA_Btn_Tag_Stol)

#End Region
#Region "Private class variables"

    ''' <summary>
    ''' Passed to every item at construction time only. Changing it later has no effect on existing
    ''' items.
    ''' </summary>
    Private v_Event_Flag_STOL_CLICKED As Boolean
    Private v_Event_Flag_STOL_MOVING As Boolean

#End Region
#Region "Creating/destoying/reseting methods"

    ''' <summary>
    ''' Order matters here. The panels are styled and docked first, then each DataTable becomes an
    ''' item before its rows are inserted, and the button text is refreshed only after all stolovi
    ''' are in. A failure part way through is only logged, so the object may end up holding fewer
    ''' items than the dataset has tables.
    ''' </summary>
    Public Sub New(ByVal in_Stol_Click_Event_Fired As Boolean, _
                   ByVal in_Stol_Moving_Event_Fired As Boolean, _
                   ByVal in_TeraseStoloviObj As cls_osn_TERASE_STOLOVI_List)

        Try

            Obj_TeraseStoloviObj = in_TeraseStoloviObj
            v_Event_Flag_STOL_CLICKED = in_Stol_Click_Event_Fired
            v_Event_Flag_STOL_MOVING = in_Stol_Moving_Event_Fired

            ' ' ' Set Panel
            Call mod_GUI_MAIN.SET_GUI_FORMS_PANEL_TERASE(v_Panel_STOLOVI)
            Call mod_GUI_MAIN.SET_GUI_FORMS_PANEL_TERASE(v_Panel_TERASE)
            v_Panel_STOLOVI.Dock = DockStyle.Fill
            v_Panel_TERASE.Dock = DockStyle.Fill
            ' The Resize handler is attached before any button exists. It returns early while the
            ' list is empty, and the first real layout happens on the next resize after the
            ' buttons are added.
            AddHandler v_Panel_TERASE.Resize, AddressOf Panel_Resize_TERASE

            ' ' ' Set TERASE Buttons
            Dim Btn_Tag_Terasa As cls_osn_TERASA_Btn_Tag_Terasa
            Dim obj_TerasaGuiItem As cls_osn_TERASA_gui_Item

            ' Each DataTable stands for one terasa. Its Namespace must hold an integer string
            ' because CInt converts it to the ID, and its TableName becomes the display name. A
            ' non-numeric Namespace throws and stops the loop.
            For Each Terasa_DTable As DataTable In in_TeraseStoloviObj.TeraseStolovi_Dset.Tables
                Btn_Tag_Terasa = New cls_osn_TERASA_Btn_Tag_Terasa
                obj_TerasaGuiItem = New cls_osn_TERASA_gui_Item(v_Event_Flag_STOL_CLICKED, _
                                                                  v_Event_Flag_STOL_MOVING)
                Btn_Tag_Terasa.ID = CInt(Terasa_DTable.Namespace)
                Btn_Tag_Terasa.Naziv = Terasa_DTable.TableName
                obj_TerasaGuiItem.v_Terasa_ID = CInt(Terasa_DTable.Namespace)
                obj_TerasaGuiItem.v_Terasa_NAME = Terasa_DTable.TableName
                ' The tag carries the ID back in the click event, and
                ' EventHandler_Button_TERASA_Clicked matches it against v_Terasa_ID.
                obj_TerasaGuiItem.v_Button_TERASA.Tag = Btn_Tag_Terasa
                ' Every stol panel starts hidden and every button starts in the inactive style. A
                ' panel becomes visible only through EventHandler_Button_TERASA_Clicked.
                obj_TerasaGuiItem.v_Panel_STOLOVI.Visible = False
                obj_TerasaGuiItem.v_Panel_STOLOVI.Dock = DockStyle.Fill
                Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_TERASE_INACTIVE(obj_TerasaGuiItem.v_Button_TERASA)
                v_Panel_STOLOVI.Controls.Add(obj_TerasaGuiItem.v_Panel_STOLOVI)
                v_Panel_TERASE.Controls.Add(obj_TerasaGuiItem.v_Button_TERASA)
                v_cls_osn_TERASA_gui_Item_ListOf_TERASE.Add(obj_TerasaGuiItem)
                ' Both handlers are removed again in Destroy_Object, and they must use the same
                ' AddressOf targets for RemoveHandler to detach them.
                AddHandler obj_TerasaGuiItem.Event_Button_TERASA_Clicked, AddressOf EventHandler_Button_TERASA_Clicked
                AddHandler obj_TerasaGuiItem.Event_Button_STOL_Clicked, AddressOf EventHandler_Button_STOL_Clicked

                ' ' ' Add Stolovi AND LINK EVENTS
                For Each Stol_DRow As DataRow In Terasa_DTable.Rows
                    ' Each row of the terasa's table becomes one stol on that item.
                    obj_TerasaGuiItem.Stol_INSERT(Stol_DRow)
                Next
                obj_TerasaGuiItem.Terasa_Button_RedisplayText()
            Next

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The items are torn down first and unhooked afterwards. The list is not cleared, so the
    ''' second loop still reaches every item, and the items stay referenced from the list after this
    ''' call.
    ''' </summary>
    Public Sub Destroy_Object()

        Try

            For Each objTerasaGuiItem As cls_osn_TERASA_gui_Item In v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                objTerasaGuiItem.Destroy_Object()
                ' This clears only the loop variable. The list entry is untouched.
                objTerasaGuiItem = Nothing
            Next

            For Each objTerasaGuiItem As cls_osn_TERASA_gui_Item In v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                RemoveHandler objTerasaGuiItem.Event_Button_TERASA_Clicked, AddressOf EventHandler_Button_TERASA_Clicked
                RemoveHandler objTerasaGuiItem.Event_Button_STOL_Clicked, AddressOf EventHandler_Button_STOL_Clicked
                objTerasaGuiItem = Nothing
            Next

            ' Detached last so a resize during teardown no longer re-lays out the buttons.
            RemoveHandler v_Panel_TERASE.Resize, AddressOf Panel_Resize_TERASE

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946002" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region
#Region "Event public methods"

    ''' <summary>
    ''' Lays the terasa buttons out as a grid with up to five rows. The first rows share one column
    ''' count, and the last row is stretched to hold every remaining button. For example, 5 buttons
    ''' on a 400x100 panel give 2 rows and CInt(2.5)=2 columns of 200x50, which places buttons at
    ''' (0,0) and (200,0). On entering the last row the width becomes 5-2=3, so buttons are 133 wide
    ''' at (0,50), (133,50) and (266,50).
    ''' </summary>
    Private Sub Panel_Resize_TERASE(ByVal sender As Object, ByVal e As EventArgs)

        Try

            ' ' ' Checking if list of terase contains any terasa for display
            Dim list_of_terase_Count As Integer = v_cls_osn_TERASA_gui_Item_ListOf_TERASE.Count
            ' An empty list leaves nothing to place, and exiting here also prevents division by a
            ' zero column count below.
            If list_of_terase_Count = 0 Then Exit Sub

            ' ' ' Preparing varibales for calculation
            Dim in_margin As Integer = 0
            Dim i_count As Integer
            Dim v_NumOfTerasa As Integer = v_cls_osn_TERASA_gui_Item_ListOf_TERASE.Count

            ' ' ' Definisati broj kolona i redova
            If v_NumOfTerasa < 5 Then
                v_Panel_TERASE_Heigth = 1
                v_Panel_TERASE_Width = v_NumOfTerasa
            ElseIf v_NumOfTerasa < 9 Then
                v_Panel_TERASE_Heigth = 2
                v_Panel_TERASE_Width = CInt(v_NumOfTerasa / 2)
            ElseIf v_NumOfTerasa < 13 Then
                v_Panel_TERASE_Heigth = 3
                v_Panel_TERASE_Width = CInt(v_NumOfTerasa / 3)
            ElseIf v_NumOfTerasa < 17 Then
                v_Panel_TERASE_Heigth = 4
                v_Panel_TERASE_Width = CInt(v_NumOfTerasa / 4)
            Else
                v_Panel_TERASE_Heigth = 5
                v_Panel_TERASE_Width = CInt(v_NumOfTerasa / 5)
            End If
            If v_Panel_TERASE_Width = 0 Then v_Panel_TERASE_Width = 1
            If v_Panel_TERASE_Heigth = 0 Then v_Panel_TERASE_Heigth = 1

            ' ' ' Prepare variables for betwen button calculation
            Dim Panel_DENOMINATOR_WIDTH As Integer = v_Panel_TERASE.Width
            Dim Panel_DENOMINATOR_HEIGTH As Integer = v_Panel_TERASE.Height

            ' With in_margin at 0, each button is simply the panel size divided by the columns or
            ' rows. CInt rounding can leave a few pixels unused, or overflow slightly, at the
            ' right or bottom edge.
            Dim DENOMINATOR_BUTTON_WIDTH As Integer = CInt((Panel_DENOMINATOR_WIDTH - (v_Panel_TERASE_Width + 1) * in_margin) / v_Panel_TERASE_Width)
            Dim DENOMINATOR_BUTTON_HEIGTH As Integer = CInt((Panel_DENOMINATOR_HEIGTH - (v_Panel_TERASE_Heigth + 1) * in_margin) / v_Panel_TERASE_Heigth)

            ' ' ' Prepare for loop variables
            Dim loc_X As Integer = in_margin
            Dim loc_Y As Integer = in_margin
            Dim cnt_X As Integer = 1
            Dim cnt_Y As Integer = 1

            ' ' ' Start of for loop calculation code
            Dim TipBtn As UltraButton
            For i_count = 0 To v_NumOfTerasa - 1
                TipBtn = v_cls_osn_TERASA_gui_Item_ListOf_TERASE(i_count).v_Button_TERASA

                ' ' Calculating screen dimensions given by coefficinets
                TipBtn.Size = New Size(DENOMINATOR_BUTTON_WIDTH, DENOMINATOR_BUTTON_HEIGTH)
                TipBtn.Location = New Point(loc_X, loc_Y)

                ' Move right within the row until the column count is reached, then wrap to the
                ' start of the next row.
                If cnt_X < v_Panel_TERASE_Width Then
                    cnt_X = cnt_X + 1
                    loc_X = loc_X + DENOMINATOR_BUTTON_WIDTH + in_margin
                Else
                    cnt_X = 1
                    cnt_Y = cnt_Y + 1

                    loc_X = in_margin
                    loc_Y = loc_Y + DENOMINATOR_BUTTON_HEIGTH + in_margin

                    ' Only when the last row begins are the column count and button width
                    ' recalculated. All remaining buttons go into that row, so for 22 buttons (5
                    ' rows of 4) the last row gets 22-4*4=6 narrower buttons. With a single row,
                    ' cnt_Y never equals 1 after increments and no recalculation happens.
                    If cnt_Y = v_Panel_TERASE_Heigth Then
                        v_Panel_TERASE_Width = CInt(v_NumOfTerasa - ((cnt_Y - 1) * v_Panel_TERASE_Width))
                        DENOMINATOR_BUTTON_WIDTH = CInt((Panel_DENOMINATOR_WIDTH - (v_Panel_TERASE_Width + 1) * in_margin) / v_Panel_TERASE_Width)
                        DENOMINATOR_BUTTON_HEIGTH = CInt((Panel_DENOMINATOR_HEIGTH - (v_Panel_TERASE_Heigth + 1) * in_margin) / v_Panel_TERASE_Heigth)
                    End If
                End If
            Next

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Forwards a stol click from any item unchanged to this class's own event.
    ''' </summary>
    Private Sub EventHandler_Button_STOL_Clicked(ByVal in_Stol_TAG As cls_osn_TERASA_Btn_Tag_Stol)
        Try
            RaiseEvent Event_Button_STOL_Clicked(in_Stol_TAG)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the clicked terasa's stol panel and sets its button active. Other items are changed
    ''' only when their v_Terasa_Selected flag is set: the flag is cleared, the panel hidden and the
    ''' button set inactive. This method never sets the flag to True itself. The Rest select
    ''' functions set it before calling here.
    ''' </summary>
    Private Sub EventHandler_Button_TERASA_Clicked(ByVal in_Terasa_TAG As cls_osn_TERASA_Btn_Tag_Terasa)

        Try

            For Each obj_Terasa_GuiItem As cls_osn_TERASA_gui_Item In v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                If obj_Terasa_GuiItem.v_Terasa_ID = in_Terasa_TAG.ID Then
                    obj_Terasa_GuiItem.v_Panel_STOLOVI.Visible = True
                    Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_TERASE_ACTIVE(obj_Terasa_GuiItem.v_Button_TERASA)
                Else
                    If obj_Terasa_GuiItem.v_Terasa_Selected Then
                        obj_Terasa_GuiItem.v_Terasa_Selected = False
                        obj_Terasa_GuiItem.v_Panel_STOLOVI.Visible = False
                        Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON_TERASE_INACTIVE(obj_Terasa_GuiItem.v_Button_TERASA)
                    End If
                End If
            Next

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946005" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region
#Region "Public functions"

    ''' <summary>
    ''' Resets every stol button to the empty look. AccessibleName holds the integer index passed to
    ''' varConfig_TABLES_Library for images and font size, and AccessibleDescription holds the plain
    ''' label. This is the only method here that returns buttons changed by the open-bill or
    ''' reservation display to that state.
    ''' </summary>
    Public Sub Function_Display_STOLOVI_IMAGES_DEFAULT()

        ' ' ' Variables
        Dim fontSize As Integer

        Dim vStolTableIndex As Integer

        Try

            ' ' ' Loop All Terase And All Stolovi
            For Each obj_Terasa_GuiItem As cls_osn_TERASA_gui_Item In v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                For Each StolButton As UltraButton In obj_Terasa_GuiItem.v_Button_ListOf_STOLOVI

                    '  Stol Table Index
                    vStolTableIndex = CInt(StolButton.AccessibleName)

                    StolButton.Enabled = True
                    StolButton.Text = StolButton.AccessibleDescription
                    StolButton.Appearance.Image = varConfig_TABLES_Library.GetStolImage_Empty_ByIndex(vStolTableIndex)
                    StolButton.Appearance.ForeColor = mod_STARTUP.ObjSkin_UC.Btn_Ter_Stolovi_ForeColor
                    StolButton.PressedAppearance.Image = varConfig_TABLES_Library.GetStolImage_Empty_PRESS_ByIndex(vStolTableIndex)

                    ' ' ' Calculating text size
                    fontSize = varConfig_TABLES_Library.GetFontSize_ByStolIndex(StolButton.Text.Length, vStolTableIndex)
                    StolButton.Appearance.FontData.SizeInPoints = CSng(fontSize)
                    StolButton.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                Next
            Next

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the stol of each open-bill row. Stolovi with no row are left as they were, rows whose
    ''' stol ID matches no button are skipped, and when several rows share a stol the last row's
    ''' text and image remain.
    ''' </summary>
    Public Sub Function_Display_STOLOVI_OTVORENI_RACUNI(ByVal in_DTable As DataTable,
                                                        ByVal in_Konobar_ID As Integer)

        ' ' ' Variables
        Dim btnStol_Stol_Index As Integer
        Dim fontSize As Integer

        Dim wks_id As Integer
        Dim stol_id As Integer
        Dim konobar_id As Integer
        Dim konobar_name As String
        Dim ukupno_cash_card As Double
        Dim Napomena As String
        Dim BtnStolTag As cls_osn_TERASA_Btn_Tag_Stol
        Dim Button_TEXT_IF_CARD_NAME_Tag As String

        Dim row_flag As Boolean

        Try

            ' ' ' Loop Data Table And Check Every Row
            For Each dTblRow As DataRow In in_DTable.Rows

                row_flag = False

                ' ' Get Data
                wks_id = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(dTblRow("ts_id_fk")))
                stol_id = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(dTblRow("wks_stol_id_fk")))
                konobar_id = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(dTblRow("wks_konobar_id_fk")))
                konobar_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(dTblRow("kn_name"))
                ukupno_cash_card = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(dTblRow("suma"))
                Napomena = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(dTblRow("wks_napomena"))

                ' ' ' Loop All Terase And All Stolovi
                For Each obj_Terasa_GuiItem As cls_osn_TERASA_gui_Item In v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                    For Each StolButton As UltraButton In obj_Terasa_GuiItem.v_Button_ListOf_STOLOVI

                        ' ' GET STOL TAG IN BUTTON
                        BtnStolTag = CType(StolButton.Tag, cls_osn_TERASA_Btn_Tag_Stol)

                        ' ' FIND STOL ID
                        If BtnStolTag.v_StolID = stol_id Then

                            '  Stol Table Index
                            btnStol_Stol_Index = CInt(StolButton.AccessibleName)

                            ' The label is the stored description, an optional waiter name in
                            ' parentheses, then the total. With "####,##0.00", 1234.5 becomes
                            ' 1,234.50 and 0 becomes 0.00, using the current culture's separators.
                            If konobar_name = "" Then
                                Button_TEXT_IF_CARD_NAME_Tag = StolButton.AccessibleDescription & vbNewLine & ukupno_cash_card.ToString("####,##0.00")
                            Else
                                Button_TEXT_IF_CARD_NAME_Tag = StolButton.AccessibleDescription & vbNewLine & "(" & konobar_name & ")" & vbNewLine & ukupno_cash_card.ToString("####,##0.00")
                            End If

                            ' The note is appended only when the configuration flag is on and the
                            ' note is not empty.
                            If varConfig_RAD_OSNOVNO.varConfig_KONOBAR_STOLOVI_PRIKAZ_NAPOMENE = True Then
                                If Napomena <> "" Then
                                    Button_TEXT_IF_CARD_NAME_Tag = Button_TEXT_IF_CARD_NAME_Tag & vbNewLine & Napomena
                                End If
                            End If

                            ' ' ' Calculating text size
                            fontSize = varConfig_TABLES_Library.GetFontSize_ByStolIndex(Button_TEXT_IF_CARD_NAME_Tag.Length, btnStol_Stol_Index)

                            ' The image and text colour show whose bill it is: the given waiter's
                            ' own, another waiter's with access to all stolovi allowed, or another
                            ' waiter's without that access. In every branch the button stays
                            ' enabled.
                            If in_Konobar_ID = konobar_id Then
                                StolButton.Enabled = True
                                StolButton.Appearance.Image = varConfig_TABLES_Library.GetStolImage_CurrentKonobar_ByIndex(btnStol_Stol_Index)
                                StolButton.Appearance.ForeColor = mod_STARTUP.ObjSkin_UC.Btn_Ter_Stolovi_ForeColorPressed
                            Else
                                If mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_OTVORENI_RACUN_PRISTUP_SVIM_STOLOVIMA <> 0 Then
                                    StolButton.Enabled = True
                                    StolButton.Appearance.Image = varConfig_TABLES_Library.GetStolImage_DrugiKon_SaPristupom_ByIndex(btnStol_Stol_Index)
                                    StolButton.Appearance.ForeColor = mod_STARTUP.ObjSkin_UC.Btn_Ter_Stolovi_ForeColor
                                Else
                                    StolButton.Enabled = True
                                    StolButton.Appearance.Image = varConfig_TABLES_Library.GetStolImage_DrugiKon_BezPristupa_ByIndex(btnStol_Stol_Index)
                                    StolButton.Appearance.ForeColor = mod_STARTUP.ObjSkin_UC.Btn_Ter_Stolovi_ForeColorDisabled
                                End If
                            End If
                            StolButton.PressedAppearance.Image = varConfig_TABLES_Library.GetStolImage_Full_PRESS_ByIndex(btnStol_Stol_Index)
                            StolButton.Text = Button_TEXT_IF_CARD_NAME_Tag
                            StolButton.Appearance.FontData.SizeInPoints = CSng(fontSize)
                            ' The flag is set together with Exit For so the outer terasa loop
                            ' stops too, meaning only the first button with this stol ID is
                            ' updated.
                            row_flag = True
                            Exit For
                        End If
                    Next
                    If row_flag Then Exit For
                Next
            Next

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946007" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the stol of each reservation row, matching the row to a button by stol ID in the same
    ''' way as the open-bill display. Here the label starts with the stol description from the row
    ''' and not with the button's stored description.
    ''' </summary>
    Public Sub Function_Display_STOLOVI_REZERVACIJE(ByVal in_DTable As DataTable)

        ' ' ' Variables
        Dim btnStol_Stol_Index As Integer
        Dim fontSize As Integer

        Dim rzz_id As Integer
        Dim wks_id As Integer
        Dim stol_id As Integer
        Dim stol_naziv As String
        Dim konobar_id As Integer
        Dim konobar_name As String
        Dim ukupno_cash_card As Double
        Dim osoba_name As String
        Dim rzz_check_in As Boolean
        Dim Button_TEXT_IF_CARD_NAME_Tag As String

        Dim BtnStolTag As cls_osn_TERASA_Btn_Tag_Stol

        Dim row_flag As Boolean

        Try

            ' ' ' Loop Data Table And Check Every Row
            For Each dTblRow As DataRow In in_DTable.Rows

                row_flag = False

                ' ' Get Data
                rzz_id = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(dTblRow("rzz_id_pk")))
                wks_id = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(dTblRow("ts_id_fk")))
                stol_id = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(dTblRow("rzz_st_id_fk")))
                stol_naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(dTblRow("st_description"))
                konobar_id = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(dTblRow("rzz_kn_id_fk")))
                konobar_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(dTblRow("kn_name"))
                ukupno_cash_card = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_DOUBLE(dTblRow("rzz_ukupno"))
                osoba_name = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(dTblRow("rzz_person_name"))
                rzz_check_in = CBool(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_BOOLEAN(dTblRow("rzz_check_in")))

                ' ' ' Loop All Terase And All Stolovi
                For Each obj_Terasa_GuiItem As cls_osn_TERASA_gui_Item In v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                    For Each StolButton As UltraButton In obj_Terasa_GuiItem.v_Button_ListOf_STOLOVI

                        ' ' GET STOL TAG IN BUTTON
                        BtnStolTag = CType(StolButton.Tag, cls_osn_TERASA_Btn_Tag_Stol)

                        ' ' FIND STOL ID
                        If BtnStolTag.v_StolID = stol_id Then

                            '  Stol Table Index
                            btnStol_Stol_Index = CInt(StolButton.AccessibleName)

                            If konobar_name = "" Then
                                Button_TEXT_IF_CARD_NAME_Tag = stol_naziv & vbNewLine & ukupno_cash_card.ToString("####,##0.00")
                            Else
                                ' With a waiter name the total goes in parentheses after the name.
                                ' Without one the total follows the description directly.
                                Button_TEXT_IF_CARD_NAME_Tag = stol_naziv & vbNewLine & konobar_name & vbNewLine & "(" & ukupno_cash_card.ToString("####,##0.00") & ")"
                            End If
                            If osoba_name <> "" Then
                                Button_TEXT_IF_CARD_NAME_Tag = Button_TEXT_IF_CARD_NAME_Tag & vbNewLine & osoba_name
                            End If

                            ' ' ' Calculating text size
                            fontSize = varConfig_TABLES_Library.GetFontSize_ByStolIndex(Button_TEXT_IF_CARD_NAME_Tag.Length, btnStol_Stol_Index)

                            ' Reservations not yet checked in get the current-waiter image.
                            ' Checked-in ones get the image for another waiter without access and
                            ' the disabled text colour, while the button stays enabled.
                            If rzz_check_in = False Then
                                StolButton.Enabled = True
                                StolButton.Appearance.Image = varConfig_TABLES_Library.GetStolImage_CurrentKonobar_ByIndex(btnStol_Stol_Index)
                                StolButton.Appearance.ForeColor = mod_STARTUP.ObjSkin_UC.Btn_Ter_Stolovi_ForeColorPressed
                            Else
                                StolButton.Enabled = True
                                StolButton.Appearance.Image = varConfig_TABLES_Library.GetStolImage_DrugiKon_BezPristupa_ByIndex(btnStol_Stol_Index)
                                StolButton.Appearance.ForeColor = mod_STARTUP.ObjSkin_UC.Btn_Ter_Stolovi_ForeColorDisabled
                            End If

                            ' The reservation ID is kept as the appearance key, so a later reader
                            ' of the button can tell which reservation it shows.
                            StolButton.Appearance.Key = CStr(rzz_id)
                            StolButton.PressedAppearance.Image = varConfig_TABLES_Library.GetStolImage_Full_PRESS_ByIndex(btnStol_Stol_Index)
                            StolButton.Text = Button_TEXT_IF_CARD_NAME_Tag
                            StolButton.Appearance.FontData.SizeInPoints = CSng(fontSize)
                            row_flag = True
                            Exit For


                        End If
                    Next
                    If row_flag Then Exit For
                Next
            Next

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946008" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region
#Region "Rest functions"

    ''' <summary>
    ''' Returns the stol table of the first item flagged as selected, or Nothing when no item is
    ''' flagged or the list is empty.
    ''' </summary>
    Public Function Rest_Functions_Get_STOLOVI_DTABLE_SELECTED_TERASA() As DataTable
        Dim vDTable As DataTable = Nothing
        Try
            If Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE.Count <> 0 Then
                For Each obj_TerasaGuiItem As cls_osn_TERASA_gui_Item In Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                    If obj_TerasaGuiItem.v_Terasa_Selected Then
                        vDTable = obj_TerasaGuiItem.Stol_GET_ALL()
                        Exit For
                    End If
                Next
            End If
            Return vDTable
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946009" & vbNewLine & ex.ToString)
            Return vDTable
        End Try
    End Function

    ''' <summary>
    ''' Builds a snapshot of every stol button across all terasa items. Each row takes ID, name,
    ''' description and shape from the button's Tag and the position from the button's current
    ''' Location, so moved buttons are saved where they now sit. It returns an empty table when
    ''' there are no items and Nothing on failure, and Rest_Functions_Save_ALL_INTO_DATABASE relies
    ''' on that Nothing.
    ''' </summary>
    Public Function Rest_Functions_Get_STOLOVI_DTABLE_ALL() As DataTable
        Dim vDTable As DataTable = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_STOLOVI()
        Dim dRow As DataRow
        Dim Btn_Tag_Stol As cls_osn_TERASA_Btn_Tag_Stol
        Try
            If Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE.Count <> 0 Then
                For Each obj_TerasaGuiItem As cls_osn_TERASA_gui_Item In Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                    For Each StolButton As UltraButton In obj_TerasaGuiItem.v_Button_ListOf_STOLOVI
                        Btn_Tag_Stol = CType(StolButton.Tag, cls_osn_TERASA_Btn_Tag_Stol)
                        dRow = vDTable.NewRow
                        dRow("st_id_pk") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Btn_Tag_Stol.v_StolID)
                        dRow("st_name") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Btn_Tag_Stol.v_StolName)
                        dRow("st_description") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Btn_Tag_Stol.v_StolDescription)
                        dRow("st_pos_x") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(StolButton.Location.X)
                        dRow("st_pos_y") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(StolButton.Location.Y)
                        dRow("ts_id_fk") = obj_TerasaGuiItem.v_Terasa_ID
                        dRow("st_shape_id") = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(Btn_Tag_Stol.v_StolShape)
                        vDTable.Rows.Add(dRow)
                    Next
                Next
            End If
            Return vDTable
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946010" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lists the stolovi from the master Stolovi_Dtable that have no button on any terasa. Position
    ''' and terasa fields are set to DBNull because such a stol is not placed anywhere. Each check
    ''' scans every button, so the cost grows with master rows times buttons.
    ''' </summary>
    Public Function Rest_Functions_Get_STOLOVI_DTABLE_FREE() As DataTable
        Dim vDTable As DataTable = mod_DATATABLE_GET_EMPTY.mod_datatables_empty_Get_STOLOVI()
        Dim vStolID As Integer
        Dim vStolCheck As Boolean
        Dim dRow As DataRow
        Try
            For Each tDTRow As DataRow In Me.Obj_TeraseStoloviObj.Stolovi_Dtable.Rows
                vStolID = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(tDTRow("st_id_pk")))
                vStolCheck = Me.Rest_Functions_Check_STOL_EXISTS_IN_TERASA(vStolID)
                If vStolCheck = False Then
                    dRow = vDTable.NewRow
                    dRow("st_id_pk") = tDTRow("st_id_pk")
                    dRow("st_name") = tDTRow("st_name")
                    dRow("st_description") = tDTRow("st_description")
                    dRow("st_pos_x") = DBNull.Value
                    dRow("st_pos_y") = DBNull.Value
                    dRow("ts_id_fk") = DBNull.Value
                    dRow("st_shape_id") = tDTRow("st_shape_id")
                    vDTable.Rows.Add(dRow)
                End If
            Next
            Return vDTable
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946011" & vbNewLine & ex.ToString)
            Return vDTable
        End Try
    End Function

    ''' <summary>
    ''' Flags the first item as selected before calling the click handler, so that handler shows its
    ''' panel and hides whichever other item was flagged.
    ''' </summary>
    Public Sub Rest_Functions_Select_TERASA_FIRST()
        Dim Tag_Terasa As cls_osn_TERASA_Btn_Tag_Terasa
        Try
            If Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE.Count <> 0 Then
                Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE(0).v_Terasa_Selected = True
                Tag_Terasa = CType(Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE(0).v_Button_TERASA.Tag, _
                                  cls_osn_TERASA_Btn_Tag_Terasa)
                Me.EventHandler_Button_TERASA_Clicked(Tag_Terasa)
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The loop does not stop at the first match, so every item whose ID equals in_ID is flagged
    ''' and shown in turn.
    ''' </summary>
    Public Sub Rest_Functions_Select_TERASA_BY_ID(ByVal in_ID As String)
        Dim Tag_Terasa As cls_osn_TERASA_Btn_Tag_Terasa
        Try
            For Each obj_TerasaGuiItem As cls_osn_TERASA_gui_Item In Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                If obj_TerasaGuiItem.v_Terasa_ID = in_ID Then
                    obj_TerasaGuiItem.v_Terasa_Selected = True
                    Tag_Terasa = CType(obj_TerasaGuiItem.v_Button_TERASA.Tag, cls_osn_TERASA_Btn_Tag_Terasa)
                    Me.EventHandler_Button_TERASA_Clicked(Tag_Terasa)
                End If
            Next
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts into the first item with the given ID. An unknown ID leaves every item unchanged.
    ''' </summary>
    Public Sub Rest_Functions_Insert_STOL(ByVal inRow As DataRow, _
                                          ByVal terasa_ID As Integer)
        Try
            For Each obj_TerasaGuiItem As cls_osn_TERASA_gui_Item In Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                If obj_TerasaGuiItem.v_Terasa_ID = terasa_ID Then
                    obj_TerasaGuiItem.Stol_INSERT(inRow)
                    Exit For
                End If
            Next
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes from the first item with the given ID. An unknown ID or an empty list leaves
    ''' everything unchanged.
    ''' </summary>
    Public Sub Rest_Functions_Delete_STOL(ByVal in_stol_ID As Integer, _
                                          ByVal in_terasa_ID As Integer)
        Try
            If Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE.Count <> 0 Then
                For Each obj_TerasaGuiItem As cls_osn_TERASA_gui_Item In Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                    If obj_TerasaGuiItem.v_Terasa_ID = in_terasa_ID Then
                        obj_TerasaGuiItem.Stol_DELETE(in_stol_ID)
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as any button's Tag has the stol ID. An exception also yields False, so
    ''' on failure the stol is reported as not placed.
    ''' </summary>
    Private Function Rest_Functions_Check_STOL_EXISTS_IN_TERASA(ByVal in_Stol_ID As Integer) As Boolean

        Try
            For Each obj_TerasaGuiItem As cls_osn_TERASA_gui_Item In Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                Dim Btn_Tag_Stol As cls_osn_TERASA_Btn_Tag_Stol
                For Each StolButton As UltraButton In obj_TerasaGuiItem.v_Button_ListOf_STOLOVI
                    Btn_Tag_Stol = CType(StolButton.Tag, cls_osn_TERASA_Btn_Tag_Stol)
                    If Btn_Tag_Stol.v_StolID = in_Stol_ID Then
                        Return True
                    End If
                Next
            Next
            Return False
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946016" & vbNewLine & ex.ToString)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the first item flagged as selected, or Nothing when none is flagged.
    ''' </summary>
    Public Function Rest_Functions_Get_SELECTED_TERASA_OBJECT() As cls_osn_TERASA_gui_Item
        Dim SelectedObject As cls_osn_TERASA_gui_Item = Nothing
        Try
            For Each obj_TerasaGuiItem As cls_osn_TERASA_gui_Item In Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                If obj_TerasaGuiItem.v_Terasa_Selected Then
                    SelectedObject = obj_TerasaGuiItem : Exit For
                End If
            Next
            Return SelectedObject
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946017" & vbNewLine & ex.ToString)
            Return SelectedObject
        End Try
    End Function

    ''' <summary>
    ''' Returns the first item with the given ID, or Nothing when none matches.
    ''' </summary>
    Public Function Rest_Functions_Get_TERASA_OBJECT_BY_ID(ByVal in_ID As Integer) As cls_osn_TERASA_gui_Item
        Dim SelectedObject As cls_osn_TERASA_gui_Item = Nothing
        Try
            For Each obj_TerasaGuiItem As cls_osn_TERASA_gui_Item In Me.v_cls_osn_TERASA_gui_Item_ListOf_TERASE
                If obj_TerasaGuiItem.v_Terasa_ID = in_ID Then
                    SelectedObject = obj_TerasaGuiItem : Exit For
                End If
            Next
            Return SelectedObject
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946018" & vbNewLine & ex.ToString)
            Return SelectedObject
        End Try
    End Function

    ''' <summary>
    ''' The snapshot is built before anything is deleted, so a failed snapshot (Nothing) exits with
    ''' the database untouched. After that, all stolovi are removed from terase and the snapshot is
    ''' written back. An exception from the update is only logged, after the delete has already run.
    ''' </summary>
    Public Sub Rest_Functions_Save_ALL_INTO_DATABASE()
        Dim vDTable As DataTable
        Try
            vDTable = Me.Rest_Functions_Get_STOLOVI_DTABLE_ALL()
            If vDTable Is Nothing Then Exit Sub
            mod_CONFIGURATION.var_DatabaseObject.DBase_Delete_STOLOVI_FROM_TERASE()
            mod_CONFIGURATION.var_DatabaseObject.DBase_Update_TERASE_STOLOVI(vDTable)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("73946019" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
