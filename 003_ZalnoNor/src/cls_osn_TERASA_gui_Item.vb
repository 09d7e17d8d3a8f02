' Manages one TERASA header button plus a panel of STOL buttons built from data rows. Clicks on
' the header or on a STOL button raise events carrying that button's Tag object. When the moving
' flag is on, MouseDown picks a STOL button, MouseMove drags it (kept inside the panel and snapped
' to a 5-pixel grid), and MouseUp or MouseLeave ends the drag. Stol_GET_ALL reads the live
' positions back into a DataTable. The two constructor flags decide which handlers Stol_INSERT
' attaches, and Destroy_Object uses the same flags to detach them.
Imports Infragistics.Win.Misc

Public Class cls_osn_TERASA_gui_Item


#Region "Declare Events"
    ''' <summary>
    ''' Raised from the TERASA button's Click with the object in that button's Tag. The Tag is
    ''' assigned outside this class, so a Tag of another type fails the cast in the handler, which
    ''' is logged and no event is raised.
    ''' </summary>
    Public Event Event_Button_TERASA_Clicked(ByVal Terasa_TAG As cls_osn_TERASA_Btn_Tag_Terasa)
    ''' <summary>
    ''' Raised only when the click flag was True at construction, carrying the
    ''' cls_osn_TERASA_Btn_Tag_Stol that Stol_INSERT stored in the clicked button's Tag.
    ''' </summary>
    Public Event Event_Button_STOL_Clicked(ByVal Stol_TAG As cls_osn_TERASA_Btn_Tag_Stol)

#End Region
#Region "Class Variables"
    ''' <summary>
    ''' Set to False by the constructor and to True by a TERASA click; nothing in this class sets it
    ''' back to False.
    ''' </summary>
    Public v_Terasa_Selected As Boolean
    ''' <summary>
    ''' Copied into each new STOL tag by Stol_INSERT and written to ts_id_fk by Stol_GET_ALL, so it
    ''' must be set before STOL buttons are inserted.
    ''' </summary>
    Public v_Terasa_ID As Integer
    ''' <summary>
    ''' Composed into the TERASA button text whenever a STOL button is inserted or deleted, so set
    ''' it before the first Stol_INSERT.
    ''' </summary>
    Public v_Terasa_NAME As String
    Public v_Button_TERASA As New UltraButton
    ''' <summary>
    ''' Kept parallel to the panel's Controls: Stol_INSERT adds to both and Stol_DELETE removes from
    ''' both. Its Count drives the TERASA text and its contents drive Stol_GET_ALL.
    ''' </summary>
    Public v_Button_ListOf_STOLOVI As New List(Of UltraButton)
    ''' <summary>
    ''' Stol_DELETE casts every child of this panel to UltraButton and reads its Tag as a STOL tag,
    ''' so it should hold only buttons created by Stol_INSERT.
    ''' </summary>
    Public v_Panel_STOLOVI As New Panel
    '#########################################################################
    '#######DRAG GRAPHIC OBJECT###############################################
    '#########################################################################
    Private v_Event_Flag_STOL_CLICKED As Boolean
    ''' <summary>
    ''' Both flags are fixed in the constructor. Stol_INSERT reads them to attach handlers and
    ''' Destroy_Object reads them to detach, so the two stay symmetric.
    ''' </summary>
    Private v_Event_Flag_STOL_MOVING As Boolean
    ''' <summary>
    ''' Button being dragged. MouseDown sets it, MouseUp and MouseLeave clear it, and MouseMove does
    ''' nothing while it is Nothing.
    ''' </summary>
    Private SelButton As UltraButton
    Private panel_point_start As Point
    Private mouseScreenPT As Point
    ''' <summary>
    ''' Scratch values for the drag calculation, overwritten on every MouseMove.
    ''' </summary>
    Dim MoveShapeDimension As Integer
    Dim cursor_panel_pos_x As Integer
    Dim cursor_panel_pos_y As Integer
    Dim Button_New_pos_x As Integer
    Dim Button_New_pos_y As Integer
    ''' <summary>
    ''' Grid step in pixels; dragged coordinates are rounded down to multiples of this.
    ''' </summary>
    Private Button_Position_Offset As Integer = 5

#End Region

    ''' <summary>
    ''' Only stores the flags and styles the TERASA button; the panel stays empty until Stol_INSERT
    ''' runs. Exceptions are logged, not rethrown, so a failure leaves the object partly set up.
    ''' </summary>
    Public Sub New(ByVal in_Stol_Click_Event_Fired As Boolean, ByVal in_Stol_Moving_Event_Fired As Boolean)

        Try
            v_Event_Flag_STOL_CLICKED = in_Stol_Click_Event_Fired
            v_Event_Flag_STOL_MOVING = in_Stol_Moving_Event_Fired
            v_Terasa_Selected = False
            v_Button_TERASA.AcceptsFocus = False
            v_Button_TERASA.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
            v_Button_TERASA.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            v_Button_TERASA.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonProfessional
            v_Button_TERASA.UseHotTracking = Infragistics.Win.DefaultableBoolean.False
            v_Button_TERASA.Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
            ' The font size comes from a global configuration value, not from this class.
            v_Button_TERASA.Font = New System.Drawing.Font("Tahoma", varConfig_Terasa_Button_FONT_SIZE, FontStyle.Regular)
            AddHandler v_Button_TERASA.Click, AddressOf EventHandler_UltraButton_TERASA_Click
        Catch ex As Exception
            mod_log_ErrorFileWrite("73945000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' After this call v_Button_TERASA and v_Panel_STOLOVI are Nothing. Later calls to Stol_INSERT,
    ''' Stol_DELETE or Terasa_Button_RedisplayText then throw, and the error is caught and logged.
    ''' </summary>
    Public Sub Destroy_Object()
        Try
            ' The handler is removed before the field is cleared, because RemoveHandler needs the
            ' live button reference.
            RemoveHandler v_Button_TERASA.Click, AddressOf EventHandler_UltraButton_TERASA_Click
            v_Button_TERASA = Nothing
            For Each Btn As UltraButton In v_Button_ListOf_STOLOVI
                ' Handlers are detached under the same flag checks Stol_INSERT used to attach
                ' them.
                If v_Event_Flag_STOL_MOVING Then
                    RemoveHandler Btn.MouseMove, AddressOf EventHandler_UltraButton_STOLOVI_MouseMove
                    RemoveHandler Btn.MouseLeave, AddressOf EventHandler_UltraButton_STOLOVI_MouseLeave
                    RemoveHandler Btn.MouseUp, AddressOf EventHandler_UltraButton_STOLOVI_MouseUp
                    RemoveHandler Btn.MouseDown, AddressOf EventHandler_UltraButton_STOLOVI_MouseDown
                End If
                If v_Event_Flag_STOL_CLICKED Then RemoveHandler Btn.Click, AddressOf EventHandler_UltraButton_STOLOVI_Click
                Btn = Nothing
            Next
            For Each OBJ As Control In v_Panel_STOLOVI.Controls
                OBJ = Nothing
            Next
            v_Panel_STOLOVI = Nothing
        Catch ex As Exception
            mod_log_ErrorFileWrite("73945001" & vbNewLine & ex.ToString)
        End Try
    End Sub
#Region "TERASA HANDLERS"
    '#########################################################################
    '#######  BUTTON EVENT HANDLERS ##########################################
    '#########################################################################
    Private Sub EventHandler_UltraButton_TERASA_Click(sender As Object, e As EventArgs)
        Try
            v_Terasa_Selected = True

            ' The Tag is read from the field rather than from sender, since this handler is
            ' attached only to v_Button_TERASA.
            Dim Btn_Tag_Terasa As cls_osn_TERASA_Btn_Tag_Terasa = CType(v_Button_TERASA.Tag, cls_osn_TERASA_Btn_Tag_Terasa)
            RaiseEvent Event_Button_TERASA_Clicked(Btn_Tag_Terasa)
        Catch ex As Exception
            mod_log_ErrorFileWrite("73945002" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Private Sub EventHandler_UltraButton_STOLOVI_Click(sender As Object, e As EventArgs)
        Try
            ' sender identifies which STOL button was clicked, so one handler serves every button
            ' in the panel.
            Dim CurrentButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Dim Btn_Tag_STOL As cls_osn_TERASA_Btn_Tag_Stol = CType(CurrentButton.Tag, cls_osn_TERASA_Btn_Tag_Stol)
            RaiseEvent Event_Button_STOL_Clicked(Btn_Tag_STOL)
        Catch ex As Exception
            mod_log_ErrorFileWrite("73945003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub EventHandler_UltraButton_STOLOVI_MouseDown(sender As Object, e As MouseEventArgs)
        Try
            Dim CurrentButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Only records the button here; MouseMove does the actual repositioning.
            SelButton = CurrentButton

        Catch ex As Exception
            mod_log_ErrorFileWrite("73945004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub EventHandler_UltraButton_STOLOVI_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Try
            ' update the location of the button for [non-singleton] mover
            If SelButton Is Nothing Then Exit Sub
            ' The parent is the panel Stol_INSERT added the button to, which gives the bounds used
            ' for clamping.
            Dim CurrentPanel As Panel = CType(SelButton.Parent, Panel)
            EventHandler_MouseMove_HANDLE_EVENT(CurrentPanel, SelButton)
        Catch ex As Exception
            mod_log_ErrorFileWrite("73945005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub EventHandler_UltraButton_STOLOVI_MouseLeave(sender As Object, e As EventArgs)
        Try
            SelButton = Nothing

        Catch ex As Exception
            mod_log_ErrorFileWrite("73945006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub EventHandler_UltraButton_STOLOVI_MouseUp(sender As Object, e As MouseEventArgs)
        Try
            SelButton = Nothing
        Catch ex As Exception
            mod_log_ErrorFileWrite("73945007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Cursor position relative to the panel, minus half the shape size, centres the button under
    ''' the cursor, then it is clamped and snapped. Example: panel origin on screen (100,200),
    ''' cursor (263,318), dimension 80 gives (163,118), then (123,78), then (120,75) with a step of
    ''' 5.
    ''' </summary>
    Private Sub EventHandler_MouseMove_HANDLE_EVENT(ByRef Current_Panel As Panel, ByRef Current_Button As UltraButton)
        Try
            mouseScreenPT = Cursor.Position
            panel_point_start = v_Panel_STOLOVI.PointToScreen(Point.Empty)
            cursor_panel_pos_x = mouseScreenPT.X - panel_point_start.X
            cursor_panel_pos_y = mouseScreenPT.Y - panel_point_start.Y
            ' AccessibleName holds the shape index as text, set in Stol_INSERT; CInt turns it back
            ' to pick the square size.
            MoveShapeDimension = varConfig_TABLES_Library.GetStolDimenzija_Empty_ByIndex(CInt(Current_Button.AccessibleName))
            Button_New_pos_x = CInt(cursor_panel_pos_x - (MoveShapeDimension / 2))
            Button_New_pos_y = CInt(cursor_panel_pos_y - (MoveShapeDimension / 2))
            'PROVJERA GRANICA ZA MOVE STOLA
            If Button_New_pos_x < 0 Then
                Button_New_pos_x = 0
            ElseIf Button_New_pos_x > Current_Panel.Width - MoveShapeDimension Then
                Button_New_pos_x = Current_Panel.Width - MoveShapeDimension
            End If
            If Button_New_pos_y < 0 Then
                Button_New_pos_y = 0
            ElseIf Button_New_pos_y > Current_Panel.Height - MoveShapeDimension Then
                Button_New_pos_y = Current_Panel.Height - MoveShapeDimension
            End If
            ' Snapping comes after clamping. Rounding a non-negative value down keeps it at or
            ' above 0 and no larger than the clamped upper bound.
            Button_New_pos_x = Get_ClosestValidPosition(Button_New_pos_x, Button_Position_Offset)
            Button_New_pos_y = Get_ClosestValidPosition(Button_New_pos_y, Button_Position_Offset)
            Current_Button.Location = New Point(Button_New_pos_x, Button_New_pos_y)
        Catch ex As Exception
            mod_log_ErrorFileWrite("73945008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '#########################################################################
    '#######  OSTALE METODE ##################################################
    '#########################################################################
    Private Function Get_ClosestValidPosition(ByVal inNr As Integer, ByVal iDljeljitelj As Integer) As Integer
        Try
            Dim remainder As Integer
            Math.DivRem(inNr, iDljeljitelj, remainder)
            ' The remainder variable is reused to hold the result.
            remainder = inNr - remainder
            Return remainder
        Catch ex As Exception
            mod_log_ErrorFileWrite("73945009" & vbNewLine & ex.ToString)
            Return 0
        End Try
    End Function

    '#########################################################################
    '################# STOLOVI ###############################################
    '#########################################################################
    Public Sub Stol_INSERT(ByVal inRow As DataRow)

        Try
            Dim myBtn_Stol As New UltraButton
            Dim STOL_TAG As New cls_osn_TERASA_Btn_Tag_Stol

            STOL_TAG.v_StolID = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("st_id_pk"))
            ' The name is read as an integer and is used only in the control's Name.
            STOL_TAG.v_StolName = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("st_name"))
            STOL_TAG.v_StolDescription = mod_convert_data_DB_To_APP_Get_TEXT(inRow("st_description"))
            STOL_TAG.v_posX = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("st_pos_x"))
            STOL_TAG.v_posY = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("st_pos_y"))
            STOL_TAG.v_StolShape = mod_convert_data_DB_To_APP_Get_INTEGER(inRow("st_shape_id"))
            STOL_TAG.v_TerasaID = v_Terasa_ID
            Dim iShapeDimension As Integer
            ' The shape index selects the square size, padding and images from
            ' varConfig_TABLES_Library, so the button is always square.
            iShapeDimension = varConfig_TABLES_Library.GetStolDimenzija_Empty_ByIndex(STOL_TAG.v_StolShape)
            Dim ImgSize As New Size(iShapeDimension, iShapeDimension)

            Dim PadSize As Integer
            PadSize = varConfig_TABLES_Library.GetPaddingSize_ByStolIndex(STOL_TAG.v_StolShape)
            Dim ImgPadding As New Size(PadSize, PadSize)
            Dim iStolFontSize As Integer
            ' The font size depends on both the description length and the shape.
            iStolFontSize = varConfig_TABLES_Library.GetFontSize_ByStolIndex(STOL_TAG.v_StolDescription.Length, STOL_TAG.v_StolShape)
            myBtn_Stol.Name = "MyButton_" & STOL_TAG.v_StolName.ToString
            myBtn_Stol.AcceptsFocus = False
            myBtn_Stol.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
            myBtn_Stol.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            myBtn_Stol.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonControl
            myBtn_Stol.UseHotTracking = Infragistics.Win.DefaultableBoolean.False
            myBtn_Stol.ImageSize = ImgSize
            myBtn_Stol.Height = iShapeDimension
            myBtn_Stol.Width = iShapeDimension
            myBtn_Stol.Cursor = Cursors.Hand
            myBtn_Stol.Padding = ImgPadding
            myBtn_Stol.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            myBtn_Stol.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            myBtn_Stol.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            myBtn_Stol.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            myBtn_Stol.Appearance.Image = varConfig_TABLES_Library.GetStolImage_Empty_ByIndex(STOL_TAG.v_StolShape)
            myBtn_Stol.Appearance.ForeColor = ObjSkin_UC.Btn_Ter_Stolovi_ForeColor
            myBtn_Stol.Appearance.BackColor = Color.Transparent
            myBtn_Stol.Appearance.FontData.SizeInPoints = iStolFontSize
            myBtn_Stol.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            myBtn_Stol.PressedAppearance.Image = varConfig_TABLES_Library.GetStolImage_Empty_PRESS_ByIndex(STOL_TAG.v_StolShape)
            myBtn_Stol.PressedAppearance.ForeColor = ObjSkin_UC.Btn_Ter_Stolovi_ForeColorPressed
            myBtn_Stol.Location = New System.Drawing.Point(STOL_TAG.v_posX, STOL_TAG.v_posY)
            ' The Tag feeds the click event, Stol_DELETE and Stol_GET_ALL. AccessibleName carries
            ' the shape index for drag sizing.
            myBtn_Stol.Tag = STOL_TAG
            myBtn_Stol.AccessibleName = CType(STOL_TAG.v_StolShape, String)
            myBtn_Stol.AccessibleDescription = STOL_TAG.v_StolDescription
            myBtn_Stol.Text = STOL_TAG.v_StolDescription
            ' The drag and click handlers are attached only if the matching constructor flag is
            ' set.
            If v_Event_Flag_STOL_MOVING Then
                AddHandler myBtn_Stol.MouseMove, AddressOf EventHandler_UltraButton_STOLOVI_MouseMove
                AddHandler myBtn_Stol.MouseLeave, AddressOf EventHandler_UltraButton_STOLOVI_MouseLeave
                AddHandler myBtn_Stol.MouseUp, AddressOf EventHandler_UltraButton_STOLOVI_MouseUp
                AddHandler myBtn_Stol.MouseDown, AddressOf EventHandler_UltraButton_STOLOVI_MouseDown
            End If
            If v_Event_Flag_STOL_CLICKED Then AddHandler myBtn_Stol.Click, AddressOf EventHandler_UltraButton_STOLOVI_Click
            ' Added to the list before the redisplay, so the count shown includes the new button.
            v_Button_ListOf_STOLOVI.Add(myBtn_Stol)
            v_Panel_STOLOVI.Controls.Add(myBtn_Stol)
            Terasa_Button_RedisplayText()

        Catch ex As Exception
            mod_log_ErrorFileWrite("73945010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Removes the first button whose tag has the given StolID from the panel, then from the list.
    ''' An unknown id removes nothing, but the text is still refreshed. Removing a handler that was
    ''' never attached does nothing, so the removals are not flag-guarded.
    ''' </summary>
    Public Sub Stol_DELETE(ByVal in_stol_ID As Integer)
        Try
            Dim Btn_Tag_STOL As cls_osn_TERASA_Btn_Tag_Stol
            For Each obj As Control In v_Panel_STOLOVI.Controls
                Dim FounndButton As UltraButton = CType(obj, UltraButton)
                Btn_Tag_STOL = CType(FounndButton.Tag, cls_osn_TERASA_Btn_Tag_Stol)
                If Btn_Tag_STOL.v_StolID = in_stol_ID Then 'FOUND
                    ' Exit For directly after removing keeps the For Each from continuing over the
                    ' changed Controls collection.
                    v_Panel_STOLOVI.Controls.Remove(FounndButton)
                    RemoveHandler FounndButton.MouseMove, AddressOf EventHandler_UltraButton_STOLOVI_MouseMove
                    RemoveHandler FounndButton.MouseLeave, AddressOf EventHandler_UltraButton_STOLOVI_MouseLeave
                    RemoveHandler FounndButton.MouseUp, AddressOf EventHandler_UltraButton_STOLOVI_MouseUp
                    RemoveHandler FounndButton.MouseDown, AddressOf EventHandler_UltraButton_STOLOVI_MouseDown
                    RemoveHandler FounndButton.Click, AddressOf EventHandler_UltraButton_STOLOVI_Click
                    FounndButton = Nothing
                    Exit For
                End If
            Next
            Dim i As Integer
            ' A second search is needed because the list and the panel are separate collections.
            ' Exit For after RemoveAt keeps the index from going past the shortened list.
            For i = 0 To v_Button_ListOf_STOLOVI.Count - 1
                Btn_Tag_STOL = CType(v_Button_ListOf_STOLOVI(i).Tag, cls_osn_TERASA_Btn_Tag_Stol)
                If Btn_Tag_STOL.v_StolID = in_stol_ID Then 'FOUND
                    RemoveHandler v_Button_ListOf_STOLOVI(i).MouseMove, AddressOf EventHandler_UltraButton_STOLOVI_MouseMove
                    RemoveHandler v_Button_ListOf_STOLOVI(i).MouseLeave, AddressOf EventHandler_UltraButton_STOLOVI_MouseLeave
                    RemoveHandler v_Button_ListOf_STOLOVI(i).MouseUp, AddressOf EventHandler_UltraButton_STOLOVI_MouseUp
                    RemoveHandler v_Button_ListOf_STOLOVI(i).MouseDown, AddressOf EventHandler_UltraButton_STOLOVI_MouseDown
                    RemoveHandler v_Button_ListOf_STOLOVI(i).Click, AddressOf EventHandler_UltraButton_STOLOVI_Click
                    v_Button_ListOf_STOLOVI(i) = Nothing
                    v_Button_ListOf_STOLOVI.RemoveAt(i)
                    Exit For
                End If
            Next
            Terasa_Button_RedisplayText()

        Catch ex As Exception
            mod_log_ErrorFileWrite("73945011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Positions are taken from each button's current Location, so drags are captured. The tag's
    ''' v_posX and v_posY keep their insert-time values. The empty table must contain a ts_id_fk
    ''' column. On error, the rows added so far are still returned.
    ''' </summary>
    Public Function Stol_GET_ALL() As DataTable
        Dim dt_STOLOVI As DataTable = mod_datatables_empty_Get_STOLOVI()
        Dim drNew As DataRow
        Try

            For Each BTN As UltraButton In v_Button_ListOf_STOLOVI
                Dim STOL_TAG As cls_osn_TERASA_Btn_Tag_Stol = CType(BTN.Tag, cls_osn_TERASA_Btn_Tag_Stol)
                drNew = dt_STOLOVI.NewRow
                drNew.Item("st_id_pk") = mod_convert_data_DB_To_APP_Get_INTEGER(STOL_TAG.v_StolID)
                drNew.Item("st_name") = mod_convert_data_DB_To_APP_Get_INTEGER(STOL_TAG.v_StolName)
                drNew.Item("st_description") = mod_convert_data_DB_To_APP_Get_TEXT(STOL_TAG.v_StolDescription)
                drNew.Item("st_pos_x") = BTN.Location.X
                drNew.Item("st_pos_y") = BTN.Location.Y
                drNew.Item("ts_id_fk") = v_Terasa_ID
                drNew.Item("st_shape_id") = mod_convert_data_DB_To_APP_Get_INTEGER(STOL_TAG.v_StolShape)
                dt_STOLOVI.Rows.Add(drNew)
            Next
            Return dt_STOLOVI
        Catch ex As Exception
            mod_log_ErrorFileWrite("73945012" & vbNewLine & ex.ToString)
            Return dt_STOLOVI
        End Try
    End Function

    '#########################################################################
    '################# Button_TERASA  METODE #################################
    '#########################################################################
    Public Sub Terasa_Button_RedisplayText()
        Try
            ' Shows the name with the current STOL count, for example "A" with three buttons
            ' becomes "A (3)".
            v_Button_TERASA.Text = v_Terasa_NAME & " (" & v_Button_ListOf_STOLOVI.Count & ")"
        Catch ex As Exception
            mod_log_ErrorFileWrite("73945013" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region

End Class
