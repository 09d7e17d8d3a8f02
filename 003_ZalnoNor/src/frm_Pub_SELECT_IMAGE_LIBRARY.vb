''' <summary>
''' A modal picker that shows image or icon files from a library object as thumbnails and returns
''' the chosen file's name and full path through public fields. The constructor stores the library
''' and image type, styles the controls, sets the texts and loads the full file table through
''' SetData. Search, group and clear-filter options each build a table and pass it back to SetData,
''' which rebuilds the thumbnails and selects the first item. The selection handler keeps the
''' preview and the result fields in step with the selected item. OK and Cancel only set
''' DialogResult, so the caller reads var_Sel_Image_NAME and var_Sel_Image_PATH after the dialog
''' closes.
''' </summary>
Public Class frm_Pub_SELECT_IMAGE_LIBRARY

#Region " Properties "

    ''' <summary>
    ''' Chooses the thumbnail size, the preview size mode and the texts, so it must be set before
    ''' any of these are applied.
    ''' </summary>
    Public var_Enum_IMAGE_TYPE As Enum_IMAGE_TYPE
    Public var_ImagesIcons_Obj As cls_rest_IMAGES_LIBRARY = Nothing
    ''' <summary>
    ''' Result fields that the selection handler overwrites. Both are reset to empty strings when
    ''' nothing is selected.
    ''' </summary>
    Public var_Sel_Image_NAME As String = ""
    Public var_Sel_Image_PATH As String = ""

    ''' <summary>
    ''' Table behind the list on display. Its row order matches the ListView item order, so an item
    ''' index is also a row index here.
    ''' </summary>
    Private var_Cur_Artikli_DTable As DataTable
    Private var_Cur_ImageList As ImageList
    ''' <summary>
    ''' True only when the last SetData call had neither a group nor a search text.
    ''' StartOption_CLEAR_FILTER uses it to skip a needless reload.
    ''' </summary>
    Private var_Flag_All_Artikcles_Showed As Boolean

    ''' <summary>
    ''' Standard Win32 scroll message and scroll-bar codes, sent to the ListView handle by the
    ''' navigation buttons.
    ''' </summary>
    Private Const WM_HSCROLL As Long = 276
    Private Const WM_VSCROLL As Long = 277
    Private Const SB_LINEUP As Long = 0
    Private Const SB_LINEDOWN As Long = 1
    Private Const SB_PAGEUP As Long = 2
    Private Const SB_PAGEDOWN As Long = 3

    ''' <summary>
    ''' Win32 SendMessage from user32. Scrolling goes through it because the ListView has no managed
    ''' page-scroll method.
    ''' </summary>
    Private Declare Auto Function SendMessage Lib "user32" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Order matters here: the controls exist only after InitializeComponent, and the image type is
    ''' stored before it picks the preview size mode and the texts. Any exception is logged and the
    ''' form still opens, possibly half set up.
    ''' </summary>
    Public Sub New(ByVal in_ImagesIcons_Obj As cls_rest_IMAGES_LIBRARY,
                   in_Enum_IMAGE_TYPE As Enum_IMAGE_TYPE)

        MyBase.New()

        Try
            'This call is required by the designer.
            InitializeComponent()
            Me.var_Enum_IMAGE_TYPE = in_Enum_IMAGE_TYPE

            'Add any initialization after the InitializeComponent() call.
            Me.var_ImagesIcons_Obj = in_ImagesIcons_Obj

            Me.lbl_count.Text = ""

            Me.lbl_grupa_pretraga.Text = ""

            Me.lbl_selected_description.Text = ""
            Me.picbox_selected_image.Image = Nothing

            ' Images are stretched to the preview box, while icons are centered at their own size.
            If Me.var_Enum_IMAGE_TYPE = Enum_IMAGE_TYPE.IMAGES Then
                Me.picbox_selected_image.SizeMode = PictureBoxSizeMode.StretchImage
            Else
                Me.picbox_selected_image.SizeMode = PictureBoxSizeMode.CenterImage
            End If

            Diplay_GUI()
            SetAllStaticStrings()

            ' Starts with the library's unfiltered table, so the flag begins as True.
            SetData(Me.var_ImagesIcons_Obj.var_DTable_Files_ARTIKLI, "", "")

        Catch ex As Exception
            mod_log_ErrorFileWrite("62598000" & vbNewLine & ex.ToString())
        End Try

    End Sub


    ''' <summary>
    ''' Empties the ListView when the form closes. The ImageList and the preview image are not
    ''' released here.
    ''' </summary>
    Private Sub Frm_ZALNONOR_PICTURES_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' ispraznit slike
            Me.ListView_ImageList.Items.Clear()

        Catch ex As Exception
            mod_log_ErrorFileWrite("62598001" & vbNewLine & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Function keys mirror the touch buttons: F4 group, F6 search, F12 clear filter, Enter
    ''' confirm, Escape cancel.
    ''' </summary>
    Private Sub Frm_ZALNONOR_PICTURES_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try


            If e.KeyCode = System.Windows.Forms.Keys.F4 Then ' grupa
                StartOption_GRUPA()
            ElseIf e.KeyCode = System.Windows.Forms.Keys.F6 Then ' search
                StartOption_PRETRAGA()

            ElseIf e.KeyCode = System.Windows.Forms.Keys.F12 Then
                StartOption_CLEAR_FILTER()

            ElseIf e.KeyCode = System.Windows.Forms.Keys.Enter Then
                StartOption_OK()

            ElseIf e.KeyCode = System.Windows.Forms.Keys.Escape Then
                StartOption_EXIT()

            End If

        Catch ex As Exception

            mod_log_ErrorFileWrite("62598002" & vbNewLine & ex.ToString())
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the whole view from in_DTable, which needs FileName and FileFullPath columns. Group
    ''' and search text serve only for the flag and the caption label.
    ''' </summary>
    Public Sub SetData(ByRef in_DTable As DataTable, ByVal in_Grupa As String, in_search_text As String)

        Try


            If in_Grupa = "" And in_search_text = "" Then
                Me.var_Flag_All_Artikcles_Showed = True
            Else
                Me.var_Flag_All_Artikcles_Showed = False
            End If

            ' reset listView
            Me.ListView_ImageList.Items.Clear()

            'kreirati ImagList i postaviti ga za dataSource
            Me.var_Cur_Artikli_DTable = in_DTable
            Dim iRowIndex As Integer

            ' This is an inclusive upper bound for the loops. An empty table gives -1, so neither
            ' loop runs and nothing is selected.
            Dim var_Cur_RowCount As Integer = Me.var_Cur_Artikli_DTable.Rows.Count - 1
            ' The previous ImageList is disposed before a new one replaces it, so each rebuild
            ' does not leave the old thumbnails alive.
            If Me.var_Cur_ImageList IsNot Nothing Then Me.var_Cur_ImageList.Dispose()
            Me.var_Cur_ImageList = New ImageList

            If var_Enum_IMAGE_TYPE = Enum_IMAGE_TYPE.IMAGES Then
                ' IMAGES 
                Me.var_Cur_ImageList.ImageSize = New Point(112, 70)
            Else
                ' ICONS
                Me.var_Cur_ImageList.ImageSize = New Point(48, 48)

            End If


            ' Images are added in row order, so image index i belongs to row i. The item loop
            ' below relies on this when it passes iRowIndex as the image index.
            For iRowIndex = 0 To var_Cur_RowCount
                'dodati images u ImagesList
                var_Cur_ImageList.Images.Add(mod_public_Get_Image_From_file(mod_convert_data_DB_To_APP_Get_TEXT(in_DTable.Rows(iRowIndex).Item("FileFullPath"))))

            Next

            'dodati listu image sliku u listView
            Me.ListView_ImageList.LargeImageList = Me.var_Cur_ImageList

            'Selektirati prvu sliku
            'pretvrditi fileName ; full path
            For iRowIndex = 0 To var_Cur_RowCount
                'dodati images u ImagesList
                ListView_ImageList.Items.Add(mod_convert_data_DB_To_APP_Get_TEXT(in_DTable.Rows(iRowIndex).Item("FileName")), iRowIndex)
            Next

            ' Selecting the first item raises SelectedIndexChanged, which fills the preview and
            ' the result fields right away.
            If ListView_ImageList.Items.Count <> 0 Then
                ListView_ImageList.Items.Item(0).Selected = True
            End If
            '--------------------------------------------


            Me.lbl_count.Text = mod_LANGUAGE_NEW.str_PT_BROJ_STAVKI_U_LISTI & " " & in_DTable.Rows.Count.ToString

            'Grupa vs. pretraga
            If in_Grupa <> "" Then
                ' A group name takes priority over a search text in the caption. With neither, the
                ' caption is blank.
                Me.lbl_grupa_pretraga.Text = str_PT_GRUPA & " " & in_Grupa
            ElseIf in_search_text <> "" Then
                Me.lbl_grupa_pretraga.Text = str_PT_PRETRAGA & " " & in_search_text
            Else
                Me.lbl_grupa_pretraga.Text = ""

            End If

        Catch ex As Exception

            mod_log_ErrorFileWrite("62598003" & vbNewLine & ex.ToString())
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Splits the panel height among seven stacked buttons with var_RazmakIzmedjuBotuna between
    ''' them. For example, with height 700 and a spacing of 10, ButtonHeight is CInt(640 / 7) = 91.
    ''' The buttons then start at 0, 101, 202 and so on up to 606.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        'resize i relocate gumbiju.
        Try

            Dim ButtonsCount As Integer = 7 'broj buttona
            Dim ParentHeight As Integer = Me.Panel_Buttons_UpDown.Height
            Dim ButtonHeight As Integer = CInt((ParentHeight - (ButtonsCount - 1) * var_RazmakIzmedjuBotuna) / ButtonsCount)

            Me.UltraButton_page_up.Height = ButtonHeight
            Me.UltraButton_up.Height = ButtonHeight
            Me.UltraButton_down.Height = ButtonHeight
            Me.UltraButton_page_down.Height = ButtonHeight

            Me.UltraButton_Keyboard.Height = ButtonHeight
            Me.UltraButton_Grupa.Height = ButtonHeight
            Me.UltraButton_ClearFilter.Height = ButtonHeight




            'relocate 
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, ButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * ButtonHeight + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * ButtonHeight + 3 * var_RazmakIzmedjuBotuna)

            Me.UltraButton_Keyboard.Location = New Point(Me.UltraButton_Keyboard.Location.X, 4 * ButtonHeight + 4 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_Grupa.Location = New Point(Me.UltraButton_Grupa.Location.X, 5 * ButtonHeight + 5 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_ClearFilter.Location = New Point(Me.UltraButton_ClearFilter.Location.X, 6 * ButtonHeight + 6 * var_RazmakIzmedjuBotuna)
            ' The last button takes whatever height is left, which absorbs the rounding. In the
            ' example above it gets 700 - 606 = 94 and reaches the panel bottom.
            Me.UltraButton_ClearFilter.Height = ParentHeight - UltraButton_ClearFilter.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("62598004" & vbNewLine & ex.ToString())
        End Try
    End Sub


    ''' <summary>
    ''' Looks up the DataTable row by the item's index, which only works while the list is built in
    ''' row order by SetData. The preview is loaded again from the file path rather than taken from
    ''' the small ImageList thumbnail.
    ''' </summary>
    Private Sub ListView_ImageList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_ImageList.SelectedIndexChanged
        Try
            Dim itmx As Integer
            ' Holds the current preview so it can be disposed after it has been replaced.
            Dim old_image As Image = Me.picbox_selected_image.Image
            If ListView_ImageList.SelectedItems.Count <> 0 Then

                ' postavimo index slike iz ListView_ImageList u pticbox, kako bi se ispisala slika
                itmx = ListView_ImageList.SelectedItems.Item(0).Index
                Me.picbox_selected_image.Image = mod_public_Get_Image_From_file(mod_convert_data_DB_To_APP_Get_TEXT(Me.var_Cur_Artikli_DTable.Rows(itmx).Item("FileFullPath")))

                Me.lbl_selected_description.Text = ListView_ImageList.SelectedItems.Item(0).Text


                ' sta ide kao rezultat u varijable
                ' images; icons
                Me.var_Sel_Image_NAME = mod_convert_data_DB_To_APP_Get_TEXT(Me.var_Cur_Artikli_DTable.Rows(itmx).Item("FileName"))

                Me.var_Sel_Image_PATH = mod_convert_data_DB_To_APP_Get_TEXT(Me.var_Cur_Artikli_DTable.Rows(itmx).Item("FileFullPath"))


            Else
                Me.picbox_selected_image.Image = Nothing
                Me.lbl_selected_description.Text = ""
                ' sta ide kao rezultat u varijable
                ' images; icons
                Me.var_Sel_Image_NAME = ""
                Me.var_Sel_Image_PATH = ""

            End If
            ' The old image is disposed only when a different one has taken its place, so an image
            ' still on display is never disposed.
            If old_image IsNot Nothing AndAlso old_image IsNot Me.picbox_selected_image.Image Then old_image.Dispose()

        Catch ex As Exception

            mod_log_ErrorFileWrite("62598005" & vbNewLine & ex.ToString())
        End Try

    End Sub

#Region "Skin Properties"
    ''' <summary>
    ''' Applies the shared skin to every control. It then switches the layout by program type.
    ''' </summary>
    Public Sub Diplay_GUI()
        Try
            'napuniti controls iz settings table-a
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor
            Me.picbox_selected_image.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)

            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_grupa_pretraga)
            SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_count)

            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_selected_description)


            SET_GUI_FORMS_LISTVIEW_IMAGES(Me.ListView_ImageList)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Grupa)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_ClearFilter)


            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            ' The PC build shows only the thumbnail list and the F-key hint, with navigation, OK,
            ' Cancel, group and clear buttons hidden. Other builds show those buttons and hide the
            ' hint. UltraButton_Keyboard visibility is left unchanged in both branches.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then 'Ako je PC program onda samo lista slika
                Me.ListView_ImageList.Dock = DockStyle.Fill

                Me.UltraButton_Grupa.Visible = False
                Me.UltraButton_ClearFilter.Visible = False

                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False


                Me.lbl_F_options.Visible = True
            Else
                'Ostali modeli
                Me.UltraButton_Grupa.Visible = True
                Me.UltraButton_ClearFilter.Visible = True

                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True


                Me.lbl_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("62598006" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' Window title, headline and description follow the image type. The F-key hint text is
            ' the same in both branches.
            If Me.var_Enum_IMAGE_TYPE = Enum_IMAGE_TYPE.IMAGES Then 'Ako je slika
                Me.Text = str_FrmPictures_Lbl_Headline_Slike
                Me.lbl_headline.Text = str_FrmPictures_Lbl_Headline_Slike
                Me.lbl_description.Text = str_FrmPictures_Lbl_Desc_Slike
                Me.lbl_F_options.Text = str_FrmPictures_Foptions
            Else 'Ako je ikona
                Me.Text = str_FrmPictures_Lbl_Headline_Ikone
                Me.lbl_headline.Text = str_FrmPictures_Lbl_Headline_Ikone
                Me.lbl_description.Text = str_FrmPictures_Lbl_Desc_Ikone
                Me.lbl_F_options.Text = str_FrmPictures_Foptions
            End If


        Catch ex As Exception

            mod_log_ErrorFileWrite("62598007" & vbNewLine & ex.ToString())
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Dispatches on the control's Name string, so renaming a button in the designer silently
    ''' disables its case. Line and page scroll match one arrow or scroll-bar track click.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim Selected_Button As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case Selected_Button.Name
                Case "UltraButton_page_up"
                    SendMessage(ListView_ImageList.Handle, WM_VSCROLL, SB_PAGEUP, 0)
                Case "UltraButton_up"
                    SendMessage(ListView_ImageList.Handle, WM_VSCROLL, SB_LINEUP, 0)
                Case "UltraButton_down"
                    SendMessage(ListView_ImageList.Handle, WM_VSCROLL, SB_LINEDOWN, 0)
                Case "UltraButton_page_down"
                    SendMessage(ListView_ImageList.Handle, WM_VSCROLL, SB_PAGEDOWN, 0)

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("62598008" & vbNewLine & ex.ToString())
        End Try
    End Sub


    ''' <summary>
    ''' Shares the same name-based dispatch as the navigation handler. The Keyboard button opens the
    ''' search.
    ''' </summary>
    Private Sub UltraButton_MAIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_OK.Click, UltraButton_Keyboard.Click, UltraButton_Grupa.Click, UltraButton_ClearFilter.Click, UltraButton_Cancel.Click
        Try
            Dim Selected_Button As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case Selected_Button.Name


                Case "UltraButton_Keyboard"
                    StartOption_PRETRAGA()

                Case "UltraButton_Grupa"
                    StartOption_GRUPA()

                Case "UltraButton_ClearFilter"
                    StartOption_CLEAR_FILTER()


                Case "UltraButton_OK"
                    StartOption_OK()

                Case "UltraButton_Cancel"
                    StartOption_EXIT()


            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("62598009" & vbNewLine & ex.ToString())
        End Try
    End Sub


    Public Sub StartOption_PRETRAGA()
        Try

            Dim res As String
            ' Asks for the search text. The returned value is compared with the cancel marker
            ' string, not with an empty string.
            res = mod_Input_INSERT_TEXT("", 50, str_FrmPictures_Lbl_Keyboard_PRETRAGA)

            If res <> str_SYS_KEYBOARD_CANCELED Then

                ' The library builds the filtered table. The search text is passed to SetData so
                ' that it shows in the caption.
                Dim dt As DataTable = Me.var_ImagesIcons_Obj.Get_DATATABLE_Artikli_SearchText(res)
                SetData(dt, "", res)

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("62598010" & vbNewLine & ex.ToString())
        End Try
    End Sub


    Public Sub StartOption_GRUPA()
        Try


            'Prema tipu vrsi se dohvat liste
            Dim List_Obj As New cls_osn__LIST
            ' A copy of the group table is handed to the list form, so sorting or filtering there
            ' does not touch the library's own table.
            List_Obj.Lista_DTable = Me.var_ImagesIcons_Obj.var_DTable_Files_GRUPE.Copy
            List_Obj.Lista_DView = List_Obj.Lista_DTable.DefaultView

            Dim str_folder_grupe As String
            Dim frm_select As New frm_Pub_LIST_SELECT_MEDIUM
            frm_select.enum_FormSelectMedData = Enum_SelectListMedium.GRUPE_SLIKA
            frm_select.SetData(List_Obj.Lista_DView)
            frm_select.ShowDialog()
            If frm_select.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The selected row's FolderName both picks the files and becomes the caption text.
                str_folder_grupe = mod_convert_data_DB_To_APP_Get_TEXT(frm_select.sel_Row.Cells("FolderName").Value)

                Dim dt As DataTable
                dt = Me.var_ImagesIcons_Obj.Get_DATATABLE_Grupe_Artikli(str_folder_grupe)
                SetData(dt, str_folder_grupe, "")

            End If
            ' The list form is disposed only after its selected row has been read. If it is
            ' cancelled, the current view stays as it was.
            frm_select.Dispose()
        Catch ex As Exception
            mod_log_ErrorFileWrite("62598011" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Public Sub StartOption_CLEAR_FILTER()
        Try

            ' Reloads the full table only when a group or search filter is active, which avoids
            ' rebuilding every thumbnail for nothing.
            If Not Me.var_Flag_All_Artikcles_Showed Then
                SetData(Me.var_ImagesIcons_Obj.var_DTable_Files_ARTIKLI, "", "")
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("62598012" & vbNewLine & ex.ToString())
        End Try
    End Sub


    Public Sub StartOption_EXIT()
        Try
            ' Setting DialogResult on a form opened with ShowDialog closes it. The caller should
            ' then ignore the result fields.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("62598013" & vbNewLine & ex.ToString())
        End Try
    End Sub

    Public Sub StartOption_OK()
        Try

            ' Closes the modal form with OK. The result fields already hold the selected item, or
            ' empty strings if nothing was selected.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_log_ErrorFileWrite("62598014" & vbNewLine & ex.ToString())
        End Try
    End Sub


End Class
