' Applies a fixed dark colour scheme to controls that callers pass in. WinForms labels get only a
' fore colour, while Infragistics buttons, grids and progress bars get several appearance, layout
' and selection settings. Every helper changes the given control in place, keeps no state of its
' own and can be called again to reapply the same values. Each one wraps its work in Try. On any
' exception it hands a numeric tag, a newline and the exception text to mod_log_ErrorFileWrite
' instead of passing the error to the caller, so settings made before the failing line stay
' applied and later ones do not.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinProgressBar

Public Module mod_gui

    ''' <summary>
    ''' Headline labels are gold; the description, main and static variants below differ only in the
    ''' colour they set, and STATIC uses the same Khaki as DESCRIPTION.
    ''' </summary>
    Public Sub SET_GUI_FORMS_LABEL_HEADLINE(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.Gold
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032059" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub SET_GUI_FORMS_LABEL_DESCRIPTION(ByRef inlabel As Label)
        Try
            inlabel.ForeColor = Color.Khaki
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032064" & vbNewLine & ex.ToString)
        End Try
    End Sub



    Public Sub SET_GUI_FORMS_LABEL_MAIN(ByRef inLabel As Label)
        Try
            inLabel.ForeColor = Color.White
        Catch ex As Exception
            mod_log_ErrorFileWrite("50654517" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_FORMS_LABEL_STATIC(ByRef inLabel As Label)
        Try
            inLabel.ForeColor = Color.Khaki
        Catch ex As Exception
            mod_log_ErrorFileWrite("5834017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' STATIC2 uses DarkKhaki, one step darker than STATIC, which is the same pairing the main grid
    ''' uses for normal and alternate row text.
    ''' </summary>
    Public Sub SET_GUI_FORMS_LABEL_STATIC2(ByRef inLabel As Label)
        Try
            inLabel.ForeColor = Color.DarkKhaki
        Catch ex As Exception
            mod_log_ErrorFileWrite("5034043" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_FORMS_LABEL_STATIC3(ByRef inLabel As Label)
        Try
            inLabel.ForeColor = Color.FromArgb(137, 132, 61)
        Catch ex As Exception
            mod_log_ErrorFileWrite("5035044" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' In the normal state the button shows black text on a light-to-steel-blue gradient; while
    ''' pressed it shows white text on an orange gradient, so the press is visible. Only properties
    ''' of the passed control change, and the caller's variable is never reassigned.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_BUTTON(ByRef inButton As UltraButton)
        Try
            inButton.Appearance.ForeColor = Color.Black
            inButton.Appearance.BackColor = Color.LightSteelBlue
            inButton.Appearance.BackColor2 = Color.SteelBlue
            inButton.PressedAppearance.ForeColor = Color.White
            inButton.PressedAppearance.BackColor = Color.Orange
            inButton.PressedAppearance.BackColor2 = Color.DarkOrange
            inButton.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Default
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032081" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The main list grid gets a black background with khaki rows, darker khaki on alternate rows,
    ''' inverted black-on-khaki for the selected row and a black-to-grey gradient header.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_GRID_MAIN(ByRef inObj As UltraGrid)
        Try
            inObj.DisplayLayout.Appearance.BackColor = Color.Black
            inObj.DisplayLayout.Override.CellAppearance.BorderColor = Color.Black
            inObj.DisplayLayout.Override.RowAppearance.BorderColor = Color.Black
            inObj.DisplayLayout.CaptionAppearance.BackColor = Color.Black
            inObj.DisplayLayout.CaptionAppearance.ForeColor = Color.Silver

            inObj.DisplayLayout.Override.HeaderAppearance.BackColor = Color.Black
            inObj.DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.DimGray
            inObj.DisplayLayout.Override.HeaderAppearance.ForeColor = Color.Silver

            inObj.DisplayLayout.Override.RowAppearance.ForeColor = Color.Khaki
            inObj.DisplayLayout.Override.RowAppearance.BackColor = Color.Black
            inObj.DisplayLayout.Override.RowAlternateAppearance.BackColor = Color.Black
            inObj.DisplayLayout.Override.RowAlternateAppearance.ForeColor = Color.DarkKhaki

            inObj.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
            inObj.DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.Khaki
            inObj.DisplayLayout.Override.SelectedRowAppearance.BackColor2 = Color.DarkKhaki

            inObj.DisplayLayout.ScrollBarLook.Appearance.BackColor = Color.Black

            ' Band 0 is the top level of the grid; hiding its band header leaves only the column
            ' headers above the rows.
            inObj.DisplayLayout.Bands(0).HeaderVisible = False
            inObj.DisplayLayout.Bands(0).ColHeadersVisible = True

            inObj.DisplayLayout.Scrollbars = Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

            ' Together these make a click pick the whole row, forbid selecting single cells and
            ' allow one selected row at a time.
            inObj.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
            inObj.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            inObj.DisplayLayout.Override.SelectTypeCell = SelectType.None
            inObj.DisplayLayout.Override.SelectTypeRow = SelectType.Single

            inObj.DisplayLayout.Scrollbars = Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

            ' Selected rows follow the grid's boldness: if either the control's Font or the
            ' layout's font data is bold, selection is bold too. Otherwise it is set to False
            ' explicitly, which clears a True left by an earlier call. Example: Font regular and
            ' layout Bold left at Default gives False.
            If inObj.Font.Bold = True Or inObj.DisplayLayout.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True Then
                inObj.DisplayLayout.Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Else
                inObj.DisplayLayout.Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("5032071" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Uses the same frame, header, scrolling and selection settings as the main grid, but row
    ''' borders are dark grey instead of black. No row, alternate-row or selected-row colours and no
    ''' bold rule are set, so those keep whatever values the grid already had.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_GRID_MULTICOLUMN(ByRef inObj As UltraGrid)
        Try

            inObj.DisplayLayout.Appearance.BackColor = Color.Black
            inObj.DisplayLayout.Override.CellAppearance.BorderColor = Color.Black
            inObj.DisplayLayout.Override.RowAppearance.BorderColor = Color.FromArgb(36, 36, 36)
            inObj.DisplayLayout.CaptionAppearance.BackColor = Color.Black
            inObj.DisplayLayout.CaptionAppearance.ForeColor = Color.Silver

            inObj.DisplayLayout.Override.HeaderAppearance.BackColor = Color.Black
            inObj.DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.DimGray
            inObj.DisplayLayout.Override.HeaderAppearance.ForeColor = Color.Silver


            inObj.DisplayLayout.ScrollBarLook.Appearance.BackColor = Color.Black

            inObj.DisplayLayout.Bands(0).HeaderVisible = False
            inObj.DisplayLayout.Bands(0).ColHeadersVisible = True

            inObj.DisplayLayout.Scrollbars = Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

            inObj.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
            inObj.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            inObj.DisplayLayout.Override.SelectTypeCell = SelectType.None
            inObj.DisplayLayout.Override.SelectTypeRow = SelectType.Single
            inObj.DisplayLayout.Scrollbars = Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        Catch ex As Exception
            mod_log_ErrorFileWrite("5032071" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' The unfilled part of the bar gets the yellow background with black text, and the filled part
    ''' a dark gradient with the same yellow as its text, so the text keeps contrast on both parts.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_PROGRESSBAR(ByRef inObj As UltraProgressBar)
        Try
            inObj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
            inObj.Appearance.BackColor = Color.FromArgb(255, 203, 1)
            inObj.Appearance.ForeColor = Color.Black


            inObj.FillAppearance.BackColor = Color.FromArgb(24, 24, 24)
            inObj.FillAppearance.BackColor2 = Color.Black
            inObj.FillAppearance.ForeColor = Color.FromArgb(255, 203, 1)
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032073" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Module
