' Builds a touch-screen picker from a DataSet in which each table is one group of articles. Each
' table becomes a group item with a group button and one button per row, and each article button
' is tagged with the article's ID, code, name, price, color index and size index. The constructor
' fills all items, wires their click events, stacks each group's article panel inside the shared
' articles panel, and then sets captions and colors. A group click shows that group's panel and
' hides the previously selected one, and article clicks are raised again through this class's own
' event. Each resize of the group panel lays the group buttons out in a grid that fills it.
Imports Infragistics.Win.Misc

Public Class cls_osn_GRUPA_TOUCH_SCREEN_Gui_List

    ''' <summary>
    ''' Shared host for every group's article panel; each of those panels is docked to fill it, and
    ''' group clicks switch which one is visible.
    ''' </summary>
    Public v_Panel_ARTIKLI As Panel = New Panel
    ''' <summary>
    ''' Holds the group buttons; its Resize event drives the grid layout in
    ''' Panel_Resize_TOUCH_SCREEN_GRUPE.
    ''' </summary>
    Public v_Panel_TOUCH_GRUPE As Panel = New Panel

    ''' <summary>
    ''' Raised with the clicked article's tag whenever any group item reports an article click, so
    ''' outside code receives article clicks through this event.
    ''' </summary>
    Public Event Event_Button_ARTIKAL_Clicked(ByVal Artikal_TAG As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal)
    ''' <summary>
    ''' One item per DataSet table, in table order; the item at index i carries group ID i + 1, and
    ''' the click handler matches tag IDs against that number.
    ''' </summary>
    Public v_Array_TOUCH_GROUPS_OBJ() As cls_osn_GRUPA_TOUCH_SCREEN_Gui_Item
    ''' <summary>
    ''' Rows and columns from the last layout pass; when more than one row is used, the columns
    ''' value ends up holding the button count of the last row.
    ''' </summary>
    Public var_Matrix_Touch_Groups_VERTICAL As Integer
    Public var_Matrix_Touch_Groups_HORIZONTAL As Integer

    ''' <summary>
    ''' The calls after the loop need every item built, so they run only after all tables are
    ''' processed.
    ''' </summary>
    Public Sub New(ByVal in_TouchArtikliObj As cls_osn_GRUPA_TOUCH_SCREEN_List)

        ' Both panels fill their parents with transparent backgrounds.
        v_Panel_ARTIKLI.BackColor = Color.Transparent
        v_Panel_TOUCH_GRUPE.BackColor = Color.Transparent
        v_Panel_ARTIKLI.Dock = DockStyle.Fill
        v_Panel_TOUCH_GRUPE.Dock = DockStyle.Fill

        ' Hooked before the group buttons exist; the handler returns early while the array is
        ' Nothing or empty.
        AddHandler v_Panel_TOUCH_GRUPE.Resize, AddressOf Panel_Resize_TOUCH_SCREEN_GRUPE

        ' Array length equals the table count; an empty DataSet gives a zero-length array, which
        ' the layout and selection methods check for.
        ReDim v_Array_TOUCH_GROUPS_OBJ(in_TouchArtikliObj.FullList_DSet.Tables.Count - 1)

        Dim tmp_Artikal_Button As UltraButton
        Dim tmp_Artikal_TAG As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal
        Dim tmp_Grupa_TAG As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Grupa
        Dim tmp_Artikal_Image As Image
        Dim tmp_ArtikliView As DataView

        '->Popunjavam osnovu sa prvom razinskom listom svih touch artikala/grupa
        Dim MyTouchGroupsArtikliCnt As Integer = in_TouchArtikliObj.FullList_DSet.Tables.Count
        For MyTouchGroupTblIndex = 0 To MyTouchGroupsArtikliCnt - 1

            tmp_Grupa_TAG = New cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Grupa
            v_Array_TOUCH_GROUPS_OBJ(MyTouchGroupTblIndex) = New cls_osn_GRUPA_TOUCH_SCREEN_Gui_Item()

            ' IDs are one-based table positions, so the first table is group 1; the group tag gets
            ' the same number so a click can find its item.
            v_Array_TOUCH_GROUPS_OBJ(MyTouchGroupTblIndex).v_Touch_Grupa_ID = MyTouchGroupTblIndex + 1
            v_Array_TOUCH_GROUPS_OBJ(MyTouchGroupTblIndex).v_Touch_Grupa_NAME = in_TouchArtikliObj.FullList_DSet.Tables(MyTouchGroupTblIndex).TableName

            tmp_Grupa_TAG.ID = MyTouchGroupTblIndex + 1
            tmp_Grupa_TAG.Naziv = in_TouchArtikliObj.FullList_DSet.Tables(MyTouchGroupTblIndex).TableName
            ' The table's DisplayExpression holds the group's color index as text, and it is
            ' converted to Integer here.
            tmp_Grupa_TAG.Color_Index = mod_convert_data_STRING_To_INTEGER(in_TouchArtikliObj.FullList_DSet.Tables(MyTouchGroupTblIndex).DisplayExpression)
            v_Array_TOUCH_GROUPS_OBJ(MyTouchGroupTblIndex).v_Button_TOUCH_GRUPA.Tag = tmp_Grupa_TAG

            '->Napravi arrayList ARTIKAL BUTTONA unutar ove touch grupe
            ReDim v_Array_TOUCH_GROUPS_OBJ(MyTouchGroupTblIndex).v_Button_Array_ARTIKLI(in_TouchArtikliObj.FullList_DSet.Tables(MyTouchGroupTblIndex).Rows.Count - 1)
            ' Articles are read through the table's DefaultView, so the Sort set below decides
            ' button order; the button array is sized from Rows.Count while the loop runs over the
            ' view's Count.
            tmp_ArtikliView = in_TouchArtikliObj.FullList_DSet.Tables(MyTouchGroupTblIndex).DefaultView
            Dim MyTouchGroupArtikliCnt As Integer = tmp_ArtikliView.Count
            ' The group named strMAIN_TOP_ARTIKLI takes its order from the top-articles config,
            ' where option 4 sorts by Kolicina. Every other group uses the general config, where
            ' option 4 sorts by gt_ar_order.
            If tmp_Grupa_TAG.Naziv = strMAIN_TOP_ARTIKLI Then
                '->master top touch grupa artikla
                Try
                    ' If assigning Sort throws, for instance on a column the table lacks, the
                    ' exception is swallowed and the view keeps its existing order.
                    Select Case varConfig_TOP_ARTIKLI_TOUCH_GROUP.Redoslijed_Index
                        Case 1
                            'po sifri
                            tmp_ArtikliView.Sort = "ar_sifra"
                        Case 2
                            'po nazivu
                            tmp_ArtikliView.Sort = "ar_naziv"
                        Case 3
                            'po cijeni
                            tmp_ArtikliView.Sort = "ar_cijena"
                        Case 4
                            'po kolicini
                            tmp_ArtikliView.Sort = "Kolicina"
                        ' Any other index, 0 included, falls back to sorting by name.
                        Case Else
                            tmp_ArtikliView.Sort = "ar_naziv"
                    End Select
                Catch ex As Exception

                End Try
            Else
                Try
                    Select Case varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_REDOSLIJED
                        Case 1
                            'po sifri
                            tmp_ArtikliView.Sort = "ar_sifra"
                        Case 2
                            'po nazivu
                            tmp_ArtikliView.Sort = "ar_naziv"
                        Case 3
                            'po cijeni
                            tmp_ArtikliView.Sort = "ar_cijena"
                        Case 4
                            'po rankingu u touch grupi
                            tmp_ArtikliView.Sort = "gt_ar_order"
                        Case Else
                            tmp_ArtikliView.Sort = "ar_naziv"
                    End Select
                Catch ex As Exception

                End Try
            End If


            ' Entry i of the sorted view fills slot i of the item's button array, so the array
            ' follows the chosen sort.
            For MyTouchGroupArtikliIndex = 0 To MyTouchGroupArtikliCnt - 1

                tmp_Artikal_Button = New UltraButton
                tmp_Artikal_TAG = New cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal

                ' The tag keeps the converted column values; Init_All_GUI later builds each
                ' caption from them.
                tmp_Artikal_TAG.ID = mod_convert_data_DB_To_APP_Get_INTEGER(tmp_ArtikliView(MyTouchGroupArtikliIndex)("ar_id_pk"))
                tmp_Artikal_TAG.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(tmp_ArtikliView(MyTouchGroupArtikliIndex)("ar_sifra"))
                tmp_Artikal_TAG.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(tmp_ArtikliView(MyTouchGroupArtikliIndex)("ar_naziv"))
                tmp_Artikal_TAG.Cijena = mod_convert_data_DB_To_APP_Get_DOUBLE(tmp_ArtikliView(MyTouchGroupArtikliIndex)("ar_cijena"))

                tmp_Artikal_TAG.Color_Index = mod_convert_data_DB_To_APP_Get_INTEGER(tmp_ArtikliView(MyTouchGroupArtikliIndex)("ar_color_index"))
                tmp_Artikal_TAG.Size_Index = mod_convert_data_DB_To_APP_Get_INTEGER(tmp_ArtikliView(MyTouchGroupArtikliIndex)("ar_size_index"))

                ' The icon is looked up by article name for every article, but it is assigned only
                ' when the display-icons setting is on.
                tmp_Artikal_Image = mod_IMAGES_ARTIKLI_Image_Resized_GET(tmp_Artikal_TAG.Naziv, Enum_IMAGE_TYPE.ICONS)
                ' Buttons are named after the article code, so two articles with the same code get
                ' the same Name.
                tmp_Artikal_Button.Name = "MyButton_" & tmp_Artikal_TAG.Sifra
                If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_DISPLAY_ICONS Then tmp_Artikal_Button.Appearance.Image = tmp_Artikal_Image
                tmp_Artikal_Button.Tag = tmp_Artikal_TAG

                tmp_Artikal_Button.AcceptsFocus = False
                tmp_Artikal_Button.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
                tmp_Artikal_Button.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                tmp_Artikal_Button.ButtonStyle = CType(5, Infragistics.Win.UIElementButtonStyle)
                tmp_Artikal_Button.UseHotTracking = Infragistics.Win.DefaultableBoolean.False

                v_Array_TOUCH_GROUPS_OBJ(MyTouchGroupTblIndex).v_Button_Array_ARTIKLI(MyTouchGroupArtikliIndex) = tmp_Artikal_Button

            Next MyTouchGroupArtikliIndex

            ' With the buttons created, the item places them in its own panel and wires their
            ' clicks. Its group button then goes into the shared group panel, where the resize
            ' handler positions it.
            v_Array_TOUCH_GROUPS_OBJ(MyTouchGroupTblIndex).Insert_ARTIKLI_Into_PANEL()
            v_Array_TOUCH_GROUPS_OBJ(MyTouchGroupTblIndex).Add_Handler_Button_Click_ARTIKLI_ALL()
            v_Panel_TOUCH_GRUPE.Controls.Add(v_Array_TOUCH_GROUPS_OBJ(MyTouchGroupTblIndex).v_Button_TOUCH_GRUPA)
        Next MyTouchGroupTblIndex

        '->Dodaj HANDLERS za item click 
        Add_Handler_Button_Click_TOUCH_GRUPE_AND_ARTIKLI()

        '->Primijeni GUI defaultni dio
        Init_All_MAIN()
        ' Captions and colors are applied last, after Init_All_MAIN has hidden and parented every
        ' item's panel.
        Init_All_GUI()

    End Sub
    
    Public Sub Init_All_MAIN()

        Dim MyObject As cls_osn_GRUPA_TOUCH_SCREEN_Gui_Item
        ' Each group's article panel is hidden and docked into the shared panel, so the panels sit
        ' stacked and only a group click makes one visible.
        For Each MyObject In v_Array_TOUCH_GROUPS_OBJ

            '->GUI/MAIN osnove
            MyObject.v_Panel_ARTIKLI.Visible = False
            MyObject.v_Panel_ARTIKLI.Dock = DockStyle.Fill
            v_Panel_ARTIKLI.Controls.Add(MyObject.v_Panel_ARTIKLI)

        Next

    End Sub

    Public Sub Init_All_GUI()

        ' Any exception, such as a tag of another type, is swallowed and leaves the remaining
        ' buttons without captions or colors.
        Try

            Dim tmp_tsg_Btn_TAG_ARTIKAL As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal
            Dim tmp_tsg_Btn_TAG_GRUPE As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Grupa
            Dim tmp_TEXT As String
            For Each tmp_OBJ In v_Array_TOUCH_GROUPS_OBJ

                tmp_tsg_Btn_TAG_GRUPE = tmp_OBJ.v_Button_TOUCH_GRUPA.Tag

                '->IME GRUPA
                tmp_OBJ.v_Button_TOUCH_GRUPA.Text = tmp_tsg_Btn_TAG_GRUPE.Naziv

                '->GUI/COLOR SETTINGS
                mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_GRUPA_INACTIVE_MAIN(tmp_OBJ.v_Button_TOUCH_GRUPA)

                '->Svi ARTIKLI / IME GRUPA
                For Each tmp_BUTT In tmp_OBJ.v_Button_Array_ARTIKLI

                    tmp_tsg_Btn_TAG_ARTIKAL = tmp_BUTT.Tag
                    If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_DISPLAY_CIJENA Then
                        ' Price uses the format ####,##0.00 with the current culture's separators,
                        ' so 1234.5 shows as "Naziv (1,234.50)" and 0 shows as 0.00.
                        tmp_TEXT = tmp_tsg_Btn_TAG_ARTIKAL.Naziv & " (" & tmp_tsg_Btn_TAG_ARTIKAL.Cijena.ToString("####,##0.00") & ")"
                    Else
                        tmp_TEXT = tmp_tsg_Btn_TAG_ARTIKAL.Naziv
                    End If
                    tmp_BUTT.Text = tmp_TEXT

                    '->GUI/COLOR SETTINGS
                    mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_ARTIKAL_MAIN(tmp_BUTT)

                Next

            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Selects group 1 from code by setting the first item's flag and running the same handler as a
    ''' click, so its panel shows and its button gets the active colors.
    ''' </summary>
    Public Sub Select_TAB_Touch_Grupa_FIRST()
        Try
            If v_Array_TOUCH_GROUPS_OBJ Is Nothing Then Exit Sub
            If v_Array_TOUCH_GROUPS_OBJ.Length = 0 Then Exit Sub
            ' The click handler hides only groups whose flag is True, so this flag is what lets a
            ' later click on another group hide this one.
            v_Array_TOUCH_GROUPS_OBJ(0).v_Touch_Grupa_Selected = True
            Dim MyFirstTouchGrupa_TAG As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Grupa = v_Array_TOUCH_GROUPS_OBJ(0).v_Button_TOUCH_GRUPA.Tag
            EventHandler_Button_TOUCH_SCREEN_Clicked(MyFirstTouchGrupa_TAG)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Called once from the constructor; calling it again would attach the handlers twice, and each
    ''' event would then run its handler twice.
    ''' </summary>
    Public Sub Add_Handler_Button_Click_TOUCH_GRUPE_AND_ARTIKLI()

        For Each tmp_OBJ In v_Array_TOUCH_GROUPS_OBJ
            AddHandler tmp_OBJ.Event_Button_TOUCH_GRUPA_Clicked, AddressOf EventHandler_Button_TOUCH_SCREEN_Clicked
            AddHandler tmp_OBJ.Event_Button_ARTIKAL_Clicked, AddressOf EventHandler_Button_ARTIKAL_Clicked
        Next

    End Sub

    ''' <summary>
    ''' Passes article clicks from every group item on unchanged.
    ''' </summary>
    Private Sub EventHandler_Button_ARTIKAL_Clicked(ByVal in_Artikal_TAG As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal)
        '->Event dalje na liste
        RaiseEvent Event_Button_ARTIKAL_Clicked(in_Artikal_TAG)
    End Sub

    ''' <summary>
    ''' Matches items by group ID. The matching item is shown with active colors even if it is
    ''' already visible, and any other item is hidden and recolored only when its selected flag is
    ''' True.
    ''' </summary>
    Private Sub EventHandler_Button_TOUCH_SCREEN_Clicked(ByVal in_Touch_Grupa_TAG As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Grupa)
        For Each MyTouchGrupaObj In v_Array_TOUCH_GROUPS_OBJ
            If MyTouchGrupaObj.v_Touch_Grupa_ID = in_Touch_Grupa_TAG.ID Then
                '-> prikazi touch grupu/artikle
                MyTouchGrupaObj.v_Panel_ARTIKLI.Visible = True
                '->Povecaj GUI
                mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_GRUPA_ACTIVE_MAIN(MyTouchGrupaObj.v_Button_TOUCH_GRUPA)
            Else
                '-> sakrij touch grupu/artikle
                If MyTouchGrupaObj.v_Touch_Grupa_Selected = True Then
                    MyTouchGrupaObj.v_Touch_Grupa_Selected = False
                    MyTouchGrupaObj.v_Panel_ARTIKLI.Visible = False
                    '->Smanji GUI
                    mod_tsg_color_SET_GUI_ULTRA_BUTTON_TOUCH_GRUPA_INACTIVE_MAIN(MyTouchGrupaObj.v_Button_TOUCH_GRUPA)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs on every resize of the group panel, so button sizes and positions follow the panel's
    ''' current size; an exception stops the pass and leaves the remaining buttons where they were.
    ''' </summary>
    Private Sub Panel_Resize_TOUCH_SCREEN_GRUPE(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            If v_Array_TOUCH_GROUPS_OBJ Is Nothing Then Exit Sub
            If v_Array_TOUCH_GROUPS_OBJ.Length = 0 Then Exit Sub

            '->Pozicioniraj i skaliraj buttone svih touch grupa u parent touch grupa panel
            Dim BTN_RAZMAK_PIX As Integer = 0

            Dim tmp_index_of_item As Integer

            ' Rows depend on group count: up to 6 gives one row, 7 to 20 two, 21 to 30 three, 31
            ' to 40 four. Above 40 each row holds up to 10 groups. CInt rounds
            ' halves to even, so both 7 and 9 groups give 4 columns.
            Dim MaxItemsCount As Integer = v_Array_TOUCH_GROUPS_OBJ.Length
            '->buttoni u 1.dot (do 6 touch grupa)
            If MaxItemsCount < 7 Then
                var_Matrix_Touch_Groups_VERTICAL = 1
                var_Matrix_Touch_Groups_HORIZONTAL = MaxItemsCount
                '->buttoni u 2 reda
            ElseIf MaxItemsCount < 21 Then
                var_Matrix_Touch_Groups_VERTICAL = 2
                var_Matrix_Touch_Groups_HORIZONTAL = CInt(MaxItemsCount / 2)
                '->buttoni u 3 reda
            ElseIf MaxItemsCount < 31 Then
                var_Matrix_Touch_Groups_VERTICAL = 3
                var_Matrix_Touch_Groups_HORIZONTAL = CInt(MaxItemsCount / 3)
                '->buttoni u 4 reda
            ElseIf MaxItemsCount < 41 Then
                var_Matrix_Touch_Groups_VERTICAL = 4
                var_Matrix_Touch_Groups_HORIZONTAL = CInt(MaxItemsCount / 4)
                '->buttoni u vise redova (do 10 po redu)
            Else
                ' Above 40 groups, 45 groups give Ceiling(4.5) = 5 rows and CInt(45 / 5) = 9
                ' columns.
                var_Matrix_Touch_Groups_VERTICAL = CInt(Math.Ceiling(MaxItemsCount / 10))
                var_Matrix_Touch_Groups_HORIZONTAL = CInt(MaxItemsCount / var_Matrix_Touch_Groups_VERTICAL)
            End If
          
            ' Clamping to 1 keeps the divisions below from giving an infinite value that CInt
            ' would reject.
            If var_Matrix_Touch_Groups_HORIZONTAL = 0 Then var_Matrix_Touch_Groups_HORIZONTAL = 1
            If var_Matrix_Touch_Groups_VERTICAL = 0 Then var_Matrix_Touch_Groups_VERTICAL = 1

            ' The gap is 0, so each button's size is simply the panel size divided by the column
            ' or row count.
            Dim MyFullWidth As Integer = v_Panel_TOUCH_GRUPE.Width
            Dim MyFullHeight As Integer = v_Panel_TOUCH_GRUPE.Height

            ' The division is floating point and CInt rounds to the nearest integer: an 800-pixel
            ' panel with 3 columns gives 266.67, so each button is 267 pixels wide and the row is
            ' 801 pixels.
            Dim tmp_MyButtonSizeWidth As Integer = CInt((MyFullWidth - (var_Matrix_Touch_Groups_HORIZONTAL + 1) * BTN_RAZMAK_PIX) / var_Matrix_Touch_Groups_HORIZONTAL)
            Dim tmp_MyButtonSizeHeight As Integer = CInt((MyFullHeight - (var_Matrix_Touch_Groups_VERTICAL + 1) * BTN_RAZMAK_PIX) / var_Matrix_Touch_Groups_VERTICAL)

            Dim MyButtonPosX As Integer = BTN_RAZMAK_PIX
            Dim MyButtonPosY As Integer = BTN_RAZMAK_PIX

            Dim myRedIndex As Integer = 1
            Dim myKolonaIndex As Integer = 1

            Dim MyButton As UltraButton
            For tmp_index_of_item = 0 To MaxItemsCount - 1

                MyButton = v_Array_TOUCH_GROUPS_OBJ(tmp_index_of_item).v_Button_TOUCH_GRUPA
                '->redoslijed -> sa lijeva na desno, zatim odozgo na dole
                MyButton.Size = New System.Drawing.Size(tmp_MyButtonSizeWidth, tmp_MyButtonSizeHeight)
                MyButton.Location = New System.Drawing.Point(MyButtonPosX, MyButtonPosY)

                ' A row ends when its column count is reached; the next button then starts at the
                ' left edge, one button height lower.
                If myKolonaIndex >= var_Matrix_Touch_Groups_HORIZONTAL Then

                    '-> prelazak u novi red
                    myKolonaIndex = 1
                    myRedIndex = myRedIndex + 1
                    MyButtonPosX = BTN_RAZMAK_PIX
                    MyButtonPosY = MyButtonPosY + (tmp_MyButtonSizeHeight + BTN_RAZMAK_PIX)

                    ' On reaching the last row, the column count is recomputed from the items
                    ' left, so the last row takes the remainder. For 9 groups, 2 rows of 4 columns
                    ' give 4 buttons in row one, then 9 - 4 = 5 buttons across row two, each a
                    ' fifth of the width.
                    If myRedIndex = var_Matrix_Touch_Groups_VERTICAL Then

                        '-> preračunaj broj buttona/itema zbog preostatak nakon što je dostignuta zadnja linija
                        var_Matrix_Touch_Groups_HORIZONTAL = MaxItemsCount - (myRedIndex - 1) * var_Matrix_Touch_Groups_HORIZONTAL

                        '-> preračunaj width i height/redni broj buttona itema
                        tmp_MyButtonSizeWidth = CInt((MyFullWidth - (var_Matrix_Touch_Groups_HORIZONTAL + 1) * BTN_RAZMAK_PIX) / var_Matrix_Touch_Groups_HORIZONTAL)
                        ' Height is recomputed from unchanged values, so on the last row only the
                        ' width differs.
                        tmp_MyButtonSizeHeight = CInt((MyFullHeight - (var_Matrix_Touch_Groups_VERTICAL + 1) * BTN_RAZMAK_PIX) / var_Matrix_Touch_Groups_VERTICAL)

                    End If

                Else
                    '->posloži u horizontalnoj liniji
                    myKolonaIndex = myKolonaIndex + 1
                    MyButtonPosX = MyButtonPosX + (tmp_MyButtonSizeWidth + BTN_RAZMAK_PIX)
                End If

            Next tmp_index_of_item

        Catch ex As Exception

        End Try
    End Sub
End Class
