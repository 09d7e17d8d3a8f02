' Builds one touch-screen group: a styled group button plus a panel of article buttons laid out as
' a grid. The grid's column and row counts grow with the number of cells the articles need.
' Callers fill v_Button_Array_ARTIKLI with tagged buttons, call
' Add_Handler_Button_Click_ARTIKLI_ALL and Insert_ARTIKLI_Into_PANEL, and the panel's Resize
' handler then sizes and places every button. The grid shape and each button's font and icon size
' both come from banded lookup tables keyed by the summed Size_Index, with
' varConfig_Touch_VIEW_INDEX choosing the standard table pair or the PROSIRENA pair. Clicks become
' events carrying the clicked button's Tag.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Public Class cls_osn_GRUPA_TOUCH_SCREEN_Gui_Item
    ''' <summary>
    ''' Becomes True on a group button click and is set False only in the constructor; nothing in
    ''' this class clears it when another group is chosen.
    ''' </summary>
    Public v_Touch_Grupa_Selected As Boolean

    Public v_Touch_Grupa_ID As Integer
    Public v_Touch_Grupa_NAME As String

    ''' <summary>
    ''' Holds the article buttons once Insert_ARTIKLI_Into_PANEL adds them. Its Resize event drives
    ''' the grid layout, so buttons are positioned only when the panel's size changes.
    ''' </summary>
    Public v_Panel_ARTIKLI As New Panel

    ''' <summary>
    ''' Carries the group button's Tag, so that Tag must be a
    ''' cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Grupa before the first click.
    ''' </summary>
    Public Event Event_Button_TOUCH_GRUPA_Clicked(ByVal Touch_Grupa_TAG As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Grupa)

    ''' <summary>
    ''' Raised once per click of any article button, with that button's own Tag as the argument.
    ''' </summary>
    Public Event Event_Button_ARTIKAL_Clicked(ByVal Artikal_TAG As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal)

    Public v_Button_TOUCH_GRUPA As New UltraButton
    ''' <summary>
    ''' Starts as a one-slot array whose slot is Nothing. Before
    ''' Add_Handler_Button_Click_ARTIKLI_ALL, Insert_ARTIKLI_Into_PANEL or a panel resize, every
    ''' slot must hold an UltraButton whose Tag is a cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal,
    ''' because all three read each element.
    ''' </summary>
    Public v_Button_Array_ARTIKLI(0) As UltraButton
 

    ''' <summary>
    ''' Styles the group button and wires the two internal handlers. Article clicks are not wired
    ''' here because the article array is filled later by the caller.
    ''' </summary>
    Public Sub New()
        v_Touch_Grupa_Selected = False

        v_Panel_ARTIKLI.BackColor = Color.Transparent

        ' Tapping the group button does not move focus onto it.
        v_Button_TOUCH_GRUPA.AcceptsFocus = False

        ' OS theming is turned off so the appearance settings set here, such as the vertical
        ' gradient and toolbar button style, are what gets drawn.
        v_Button_TOUCH_GRUPA.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        v_Button_TOUCH_GRUPA.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        v_Button_TOUCH_GRUPA.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPToolbarButton
        v_Button_TOUCH_GRUPA.UseHotTracking = Infragistics.Win.DefaultableBoolean.False

        ' Long group names wrap at word boundaries and are cut at the line limit instead of
        ' spilling past the button.
        v_Button_TOUCH_GRUPA.Appearance.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit

        ' The group font is read from configuration once, at construction; changing the
        ' configuration later does not restyle an existing instance.
        v_Button_TOUCH_GRUPA.Font = New Font(varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_GRUPE_FONT_NAME,
                                             varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_GRUPE_FONT_SIZE, FontStyle.Regular)

        ' Layout reruns on every panel Resize, so the array must be filled before the panel gets
        ' its final size.
        AddHandler v_Panel_ARTIKLI.Resize, AddressOf Panel_Resize_ARTIKLI

        AddHandler v_Button_TOUCH_GRUPA.Click, AddressOf Button_TOUCH_GRUPA_Click

    End Sub
    ''' <summary>
    ''' Attaches the shared article click handler to each element currently in the array. Call it
    ''' once after filling the array: each call adds another handler, so a repeat makes every click
    ''' raise the event twice. A Nothing slot throws here.
    ''' </summary>
    Public Sub Add_Handler_Button_Click_ARTIKLI_ALL()
        For Each button In v_Button_Array_ARTIKLI
            AddHandler button.Click, AddressOf Button_ARTIKAL_Click
        Next
    End Sub
    Private Sub Button_TOUCH_GRUPA_Click(ByVal sender As Object, ByVal e As EventArgs)
        v_Touch_Grupa_Selected = True

        ' The Tag is converted implicitly; a Tag of another type throws InvalidCastException, and
        ' nothing here catches it.
        Dim touch_grupa_tag As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Grupa = v_Button_TOUCH_GRUPA.Tag
        RaiseEvent Event_Button_TOUCH_GRUPA_Clicked(touch_grupa_tag)
    End Sub
    Private Sub Button_ARTIKAL_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' One handler serves the whole array because it identifies the clicked button through
        ' sender rather than through a field.
        Dim artikal_button As UltraButton = CType(sender, UltraButton)
        Dim artikal_tag As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal = artikal_button.Tag
        RaiseEvent Event_Button_ARTIKAL_Clicked(artikal_tag)
    End Sub

    ''' <summary>
    ''' Sets each article button's font and icon size from the lookup tables, then adds the button
    ''' to the panel in array order. It does not size or place buttons; Panel_Resize_ARTIKLI does
    ''' that when the panel resizes.
    ''' </summary>
    Public Sub Insert_ARTIKLI_Into_PANEL()
        Dim total_cntr As Integer = 0
        For Each sized_button In v_Button_Array_ARTIKLI
            Dim sized_tag As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal = sized_button.Tag
            ' Cell counting: a Size_Index of -1 or 0, or any value while size indexing is off,
            ' counts as one cell; otherwise the index itself is the cell count. Example: indexes
            ' 0, 2 and 3 with indexing on give 1 + 2 + 3 = 6.
            If sized_tag.Size_Index = -1 Or sized_tag.Size_Index = 0 Or varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_SIZE_INDEX = False Then
                total_cntr = total_cntr + 1
            Else
                total_cntr = total_cntr + sized_tag.Size_Index
            End If
        Next
        For Each artikal_button In v_Button_Array_ARTIKLI
            Dim artikal_tag As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal = artikal_button.Tag
            ' The sum of Size_Index is passed here, counted as in Panel_Resize_ARTIKLI, so the
            ' fonts match the grid chosen there. If the lookup returns Nothing, the next line throws
            ' and nothing here catches it.
            Dim artikal_size_font_image As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Display_Artikal = View_Info_Get_Artikal_Size_FONT_IMAGE(total_cntr, artikal_tag.Size_Index)

            ' The font is created at 10 points only to carry the configured name; the next line
            ' replaces its size through the appearance FontData.
            artikal_button.Font = New Font(artikal_size_font_image.FontName, 10, FontStyle.Regular)
            artikal_button.Appearance.FontData.SizeInPoints = artikal_size_font_image.FontSize
            If artikal_size_font_image.FontBoolean = True Then
                artikal_button.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Else
                artikal_button.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            End If

            ' Icons are square, IconSize pixels per side, so the band lookup alone sets them.
            artikal_button.ImageSize = New Size(artikal_size_font_image.IconSize, artikal_size_font_image.IconSize)
            ' Buttons join the panel in array order, which is also the order the resize layout
            ' fills the grid, left to right and then down.
            v_Panel_ARTIKLI.Controls.Add(artikal_button)
        Next
    End Sub

    ''' <summary>
    ''' Lays the article buttons out row by row on a grid of equal cells separated by a 6-pixel
    ''' border. A button spans Size_Index cells across and always exactly one cell down. Any
    ''' exception, for example from a Nothing matrix or a Tag of the wrong type, ends the layout
    ''' with the buttons placed so far.
    ''' </summary>
    Private Sub Panel_Resize_ARTIKLI(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' These guards make a Resize that arrives before the array is set, or with an empty
            ' array, do nothing.
            If v_Button_Array_ARTIKLI Is Nothing Then
                Exit Sub
            End If
            If v_Button_Array_ARTIKLI.Length = 0 Then
                Exit Sub
            End If

            Dim cntr As Integer
            Dim total_cntr As Integer = 0
            Dim ini_cntr As Integer = 0
            Dim fin_cntr As Integer = v_Button_Array_ARTIKLI.Length
            Dim artikal_tag As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Tag_Artikal
            ' The same 6-pixel gap is used between cells and between the outer cells and the panel
            ' edge.
            Dim cntr_border As Integer = 6

            ' Normalizes each Size_Index the same way Insert_ARTIKLI_Into_PANEL counts cells,
            ' writing 1 into the tag for -1, for 0 and for every button when size indexing is off.
            ' The sum therefore matches the total used for the fonts.
            For cntr = ini_cntr To (fin_cntr - 1)
                artikal_tag = v_Button_Array_ARTIKLI(cntr).Tag
                If artikal_tag.Size_Index = -1 Or artikal_tag.Size_Index = 0 Then
                    artikal_tag.Size_Index = 1
                End If
                If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_SIZE_INDEX = False Then
                    artikal_tag.Size_Index = 1
                End If
                total_cntr = total_cntr + artikal_tag.Size_Index
            Next

            ' The grid comes from the same band tables as the fonts. In the standard view a total
            ' of 6 gives 4 columns by 2 rows; in the PROSIRENA view it gives 4 by 4.
            Dim Panel_Matrix As cls_osn_GRUPA_TOUCH_SCREEN_PanelMatrix = View_Info_Get_Panel_MATRIX(total_cntr)
            Dim panel_width As Integer = v_Panel_ARTIKLI.Width
            Dim panel_height As Integer = v_Panel_ARTIKLI.Height
            ' Cell width is the panel width less all column gaps, split evenly; the "/" result is
            ' rounded back to Integer. Example: width 800 with 4 columns gives (800 - 5 * 6) / 4 =
            ' 192.5, stored as 192. Height 400 with 2 rows gives (400 - 3 * 6) / 2 = 191.
            Dim status_button_width As Integer = (panel_width - (Panel_Matrix.Panel_max_HORIZONTAL_nr + 1) * cntr_border) / (Panel_Matrix.Panel_max_HORIZONTAL_nr)
            Dim status_button_height As Integer = (panel_height - (Panel_Matrix.Panel_max_VERTICAL_nr + 1) * cntr_border) / (Panel_Matrix.Panel_max_VERTICAL_nr)
            ' The pixel cursor starts inside the top-left border, while the cell cursor counts
            ' columns and rows from 1.
            Dim current_button_X As Integer = cntr_border
            Dim current_button_Y As Integer = cntr_border
            Dim current_panel_X As Integer = 1
            Dim current_panel_Y As Integer = 1
            Dim current_index As Integer = 1
            Dim status_button As Infragistics.Win.Misc.UltraButton

            For cntr = ini_cntr To (fin_cntr - 1)
                status_button = v_Button_Array_ARTIKLI(cntr)
                artikal_tag = v_Button_Array_ARTIKLI(cntr).Tag
                If artikal_tag.Size_Index = -1 Or artikal_tag.Size_Index = 0 Then
                    artikal_tag.Size_Index = 1
                End If
                If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_SIZE_INDEX = False Then
                    artikal_tag.Size_Index = 1
                End If
                ' The test is whether the button reaches past the last column. When
                ' current_panel_X + Size_Index is exactly one more than the column count, the
                ' button fills the row to its end and still takes this branch.
                If (current_panel_X + artikal_tag.Size_Index) > Panel_Matrix.Panel_max_HORIZONTAL_nr Then
                    ' A button that would overflow is clipped to the columns left in the row
                    ' rather than moved down. Example: 4 columns, cursor at column 3, Size_Index 3
                    ' gives 1 + 4 - 3 = 2 cells.
                    current_index = 1 + Panel_Matrix.Panel_max_HORIZONTAL_nr - current_panel_X
                Else
                    current_index = artikal_tag.Size_Index
                End If
                ' A span of k cells also covers the k - 1 gaps inside it. Example: 2 cells of 192
                ' pixels give 2 * 192 + 6 = 390 pixels.
                status_button.Size = New Size(current_index * status_button_width + (current_index - 1) * cntr_border, status_button_height)
                status_button.Location = New Point(current_button_X, current_button_Y)
                ' A row ends only when the last button fills it, and clipping only drops cells.
                ' Rows used therefore stay within the matrix's row count for every total up to 60
                ' in the standard view and 100 in PROSIRENA. Beyond that, extra rows land below
                ' the panel's height.
                If (current_panel_X + artikal_tag.Size_Index) > Panel_Matrix.Panel_max_HORIZONTAL_nr Then
                    current_panel_X = 1
                    current_panel_Y = current_panel_Y + 1
                    current_button_X = cntr_border
                    current_button_Y = current_button_Y + (status_button_height + cntr_border)
                Else
                    ' Advances one cell width plus one gap per cell spanned. Example: Size_Index 2
                    ' with 192-pixel cells moves the cursor 2 * 192 + 2 * 6 = 396 pixels right, to
                    ' the next cell's left edge.
                    current_panel_X = current_panel_X + artikal_tag.Size_Index
                    current_button_X = current_button_X + (artikal_tag.Size_Index * status_button_width + artikal_tag.Size_Index * cntr_border)
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' A view index of 0 selects the standard font bands and any other value selects the PROSIRENA
    ''' bands. Returns Nothing if the chosen lookup throws.
    ''' </summary>
    Public Function View_Info_Get_Artikal_Size_FONT_IMAGE(ByVal total_cntr As Integer, ByVal button_size_index As Integer) As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Display_Artikal
        Try
            If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_VIEW_INDEX = 0 Then
                Return View_Info_Get_Artikal_Size_FONT_IMAGE_VIEW_STANDARD(total_cntr, button_size_index)
            Else
                Return View_Info_Get_Artikal_Size_FONT_IMAGE_VIEW_PROSIRENA(total_cntr, button_size_index)
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function View_Info_Get_Panel_MATRIX(ByVal total_cntr As Integer) As cls_osn_GRUPA_TOUCH_SCREEN_PanelMatrix
        Try
            ' Uses the same view switch as the font lookup, so one total always maps to a matching
            ' grid band and font band.
            If varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_VIEW_INDEX = 0 Then
                Return View_Info_Get_Panel_MATRIX_VIEW_STANDARD(total_cntr)
            Else
                Return View_Info_Get_Panel_MATRIX_VIEW_PROSIRENA(total_cntr)
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#Region "___VIEW_STANDARD___"
    ''' <summary>
    ''' Maps a cell total to the configured font name, size and bold flag for its grid band. The
    ''' icon size is fixed per band and shrinks from 48 to 18 pixels as the grid gets denser. Bands
    ''' and their Articlematrix column-by-row names line up one to one with
    ''' View_Info_Get_Panel_MATRIX_VIEW_STANDARD, so the two must change together.
    ''' </summary>
    Public Function View_Info_Get_Artikal_Size_FONT_IMAGE_VIEW_STANDARD(ByVal total_cntr As Integer, ByVal button_size_index As Integer) As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Display_Artikal
        Try

            Dim vReturnVal As New cls_osn_GRUPA_TOUCH_SCREEN_Btn_Display_Artikal

            ' Each band's upper limit equals its grid's cell count: below 9 means at most 8 cells,
            ' which a 4 by 2 grid holds.
            If total_cntr < 9 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_04_X_02_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_04_X_02_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_04_X_02_FontName

                vReturnVal.IconSize = 48
            ElseIf total_cntr < 13 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_04_X_03_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_04_X_03_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_04_X_03_FontName

                vReturnVal.IconSize = 48
            ElseIf total_cntr < 16 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_05_X_03_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_05_X_03_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_05_X_03_FontName

                vReturnVal.IconSize = 48
            ElseIf total_cntr < 19 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_06_X_03_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_06_X_03_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_06_X_03_FontName

                vReturnVal.IconSize = 48
            ElseIf total_cntr < 22 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_07_X_03_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_07_X_03_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_07_X_03_FontName

                vReturnVal.IconSize = 48
            ElseIf total_cntr < 25 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_08_X_03_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_08_X_03_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_08_X_03_FontName

                vReturnVal.IconSize = 36
            ElseIf total_cntr < 28 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_09_X_03_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_09_X_03_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_09_X_03_FontName

                vReturnVal.IconSize = 36
            ElseIf total_cntr < 31 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_10_X_03_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_10_X_03_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_10_X_03_FontName

                vReturnVal.IconSize = 28
            ElseIf total_cntr < 33 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_08_X_04_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_08_X_04_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_08_X_04_FontName

                vReturnVal.IconSize = 28
            ElseIf total_cntr < 37 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_09_X_04_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_09_X_04_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_09_X_04_FontName

                vReturnVal.IconSize = 28
            ElseIf total_cntr < 41 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_10_X_04_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_10_X_04_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_10_X_04_FontName

                vReturnVal.IconSize = 28
            ElseIf total_cntr < 45 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_11_X_04_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_11_X_04_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_11_X_04_FontName

                vReturnVal.IconSize = 24
            ElseIf total_cntr < 49 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_12_X_04_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_12_X_04_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_12_X_04_FontName

                vReturnVal.IconSize = 24
            ElseIf total_cntr < 51 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_10_X_05_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_10_X_05_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_10_X_05_FontName

                vReturnVal.IconSize = 24
            ElseIf total_cntr < 56 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_11_X_05_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_11_X_05_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_11_X_05_FontName

                vReturnVal.IconSize = 20
            ElseIf total_cntr < 61 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_12_X_05_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_12_X_05_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_12_X_05_FontName

                vReturnVal.IconSize = 18

            Else
                ' Totals of 61 and above reuse the 12 by 5 settings, the densest this view offers.
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_12_X_05_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_12_X_05_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_12_X_05_FontName

                vReturnVal.IconSize = 18
            End If

            Return vReturnVal
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns the standard view's grid, which has at least as many columns as rows. Each band's
    ''' upper limit is columns times rows, from 4 by 2 (8 cells) up to 12 by 5 (60 cells).
    ''' </summary>
    Public Function View_Info_Get_Panel_MATRIX_VIEW_STANDARD(ByVal total_cntr As Integer) As cls_osn_GRUPA_TOUCH_SCREEN_PanelMatrix
        Try
            Dim vReturnVal As New cls_osn_GRUPA_TOUCH_SCREEN_PanelMatrix

            If total_cntr < 9 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 4
                vReturnVal.Panel_max_VERTICAL_nr = 2
            ElseIf total_cntr < 13 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 4
                vReturnVal.Panel_max_VERTICAL_nr = 3
            ElseIf total_cntr < 16 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 5
                vReturnVal.Panel_max_VERTICAL_nr = 3
            ElseIf total_cntr < 19 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 6
                vReturnVal.Panel_max_VERTICAL_nr = 3
            ElseIf total_cntr < 22 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 7
                vReturnVal.Panel_max_VERTICAL_nr = 3
            ElseIf total_cntr < 25 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 8
                vReturnVal.Panel_max_VERTICAL_nr = 3
            ElseIf total_cntr < 28 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 9
                vReturnVal.Panel_max_VERTICAL_nr = 3
            ElseIf total_cntr < 31 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 10
                vReturnVal.Panel_max_VERTICAL_nr = 3
            ElseIf total_cntr < 33 Then
                ' At 31 cells the grid switches from 10 by 3 to 8 by 4 (32 cells), adding a row
                ' and narrowing the columns. The same switch happens at 49, from 12 by 4 to 10 by
                ' 5.
                vReturnVal.Panel_max_HORIZONTAL_nr = 8
                vReturnVal.Panel_max_VERTICAL_nr = 4
            ElseIf total_cntr < 37 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 9
                vReturnVal.Panel_max_VERTICAL_nr = 4
            ElseIf total_cntr < 41 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 10
                vReturnVal.Panel_max_VERTICAL_nr = 4
            ElseIf total_cntr < 45 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 11
                vReturnVal.Panel_max_VERTICAL_nr = 4
            ElseIf total_cntr < 49 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 12
                vReturnVal.Panel_max_VERTICAL_nr = 4
            ElseIf total_cntr < 51 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 10
                vReturnVal.Panel_max_VERTICAL_nr = 5
            ElseIf total_cntr < 56 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 11
                vReturnVal.Panel_max_VERTICAL_nr = 5
            ElseIf total_cntr < 61 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 12
                vReturnVal.Panel_max_VERTICAL_nr = 5
            Else
                ' Above 60 cells the grid stays 12 by 5, so the layout places the extra rows below
                ' the panel's visible height.
                vReturnVal.Panel_max_HORIZONTAL_nr = 12
                vReturnVal.Panel_max_VERTICAL_nr = 5
            End If

            Return vReturnVal
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region
#Region "___VIEW_PROSIRENA___"
    ''' <summary>
    ''' Maps a cell total to the PROSIRENA font settings for its grid band, with a fixed icon size
    ''' per band between 48 and 16 pixels. The band limits match
    ''' View_Info_Get_Panel_MATRIX_VIEW_PROSIRENA one to one, and the names read columns by rows as
    ''' in that function.
    ''' </summary>
    Public Function View_Info_Get_Artikal_Size_FONT_IMAGE_VIEW_PROSIRENA(ByVal total_cntr As Integer, ByVal button_size_index As Integer) As cls_osn_GRUPA_TOUCH_SCREEN_Btn_Display_Artikal
        Try

            Dim vReturnVal As New cls_osn_GRUPA_TOUCH_SCREEN_Btn_Display_Artikal

            ' Bands in this view start at 4 by 4, so any total under 17 gets 16 cells.
            If total_cntr < 17 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_04_X_04_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_04_X_04_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_04_X_04_FontName
                vReturnVal.IconSize = 48

            ElseIf total_cntr < 21 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_04_X_05_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_04_X_05_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_04_X_05_FontName
                vReturnVal.IconSize = 48


            ElseIf total_cntr < 26 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_05_X_05_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_05_X_05_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_05_X_05_FontName
                vReturnVal.IconSize = 48

            ElseIf total_cntr < 31 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_05_X_06_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_05_X_06_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_05_X_06_FontName
                vReturnVal.IconSize = 42

            ElseIf total_cntr < 36 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_05_X_07_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_05_X_07_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_05_X_07_FontName
                vReturnVal.IconSize = 42

            ElseIf total_cntr < 43 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_06_X_07_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_06_X_07_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_06_X_07_FontName
                vReturnVal.IconSize = 38

            ElseIf total_cntr < 49 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_06_X_08_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_06_X_08_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_06_X_08_FontName
                vReturnVal.IconSize = 32

            ElseIf total_cntr < 57 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_07_X_08_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_07_X_08_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_07_X_08_FontName
                vReturnVal.IconSize = 28

            ElseIf total_cntr < 65 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_08_X_08_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_08_X_08_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_08_X_08_FontName
                vReturnVal.IconSize = 24

            ElseIf total_cntr < 73 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_08_X_09_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_08_X_09_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_08_X_09_FontName
                vReturnVal.IconSize = 48

            ElseIf total_cntr < 82 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_09_X_09_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_09_X_09_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_09_X_09_FontName
                vReturnVal.IconSize = 48

            ElseIf total_cntr < 91 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_09_X_10_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_09_X_10_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_09_X_10_FontName
                vReturnVal.IconSize = 18

            ElseIf total_cntr < 101 Then
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_10_X_10_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_10_X_10_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_10_X_10_FontName
                vReturnVal.IconSize = 18

            Else
                ' Above 100 cells the 10 by 10 font settings are reused with a smaller 16-pixel
                ' icon.
                vReturnVal.FontSize = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_10_X_10_FontSize
                vReturnVal.FontBoolean = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_10_X_10_FontBold
                vReturnVal.FontName = varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA.Articlematrix_10_X_10_FontName
                vReturnVal.IconSize = 16

            End If

            Return vReturnVal
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns the PROSIRENA grid, which always has at least as many rows as columns. Each band's
    ''' upper limit again equals rows times columns, from 4 by 4 (16 cells) up to 10 by 10 (100
    ''' cells).
    ''' </summary>
    Public Function View_Info_Get_Panel_MATRIX_VIEW_PROSIRENA(ByVal total_cntr As Integer) As cls_osn_GRUPA_TOUCH_SCREEN_PanelMatrix
        Try
            Dim vReturnVal As New cls_osn_GRUPA_TOUCH_SCREEN_PanelMatrix

            If total_cntr < 17 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 4
                vReturnVal.Panel_max_VERTICAL_nr = 4
            ElseIf total_cntr < 21 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 4
                vReturnVal.Panel_max_VERTICAL_nr = 5
            ElseIf total_cntr < 26 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 5
                vReturnVal.Panel_max_VERTICAL_nr = 5
            ElseIf total_cntr < 31 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 5
                vReturnVal.Panel_max_VERTICAL_nr = 6
            ElseIf total_cntr < 36 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 5
                vReturnVal.Panel_max_VERTICAL_nr = 7
            ElseIf total_cntr < 43 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 6
                vReturnVal.Panel_max_VERTICAL_nr = 7
            ElseIf total_cntr < 49 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 6
                vReturnVal.Panel_max_VERTICAL_nr = 8
            ElseIf total_cntr < 57 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 7
                vReturnVal.Panel_max_VERTICAL_nr = 8
            ElseIf total_cntr < 65 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 8
                vReturnVal.Panel_max_VERTICAL_nr = 8
            ElseIf total_cntr < 73 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 8
                vReturnVal.Panel_max_VERTICAL_nr = 9
            ElseIf total_cntr < 82 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 9
                vReturnVal.Panel_max_VERTICAL_nr = 9
            ElseIf total_cntr < 91 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 9
                vReturnVal.Panel_max_VERTICAL_nr = 10
            ElseIf total_cntr < 101 Then
                vReturnVal.Panel_max_HORIZONTAL_nr = 10
                vReturnVal.Panel_max_VERTICAL_nr = 10
            Else
                ' Above 100 cells the grid stays 10 by 10, so extra rows are placed past the
                ' panel's bottom edge.
                vReturnVal.Panel_max_HORIZONTAL_nr = 10
                vReturnVal.Panel_max_VERTICAL_nr = 10
            End If


            Return vReturnVal
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region

End Class
