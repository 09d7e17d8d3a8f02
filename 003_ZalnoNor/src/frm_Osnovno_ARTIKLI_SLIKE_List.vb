' Lets the user browse a list of articles in a grid, attach or remove a picture and an icon for
' each one, and print or export which articles have them. SetData binds the caller's article list
' and adds two Boolean columns. Apply_GridListSort then sorts the view, and
' UltraGrid_Main_InitializeRows fills two unbound image columns from the local image store by
' article name, because those unbound cells do not move with the rows when the view is re-sorted.
' F-keys and the button row both call the same StartOption methods, which open modal dialogs and
' write the result back into the active row and the image store. Printing first builds
' RetObj_ForPrint in StartOption_PRINT, and every output method after it reads that object;
' sorting, printing and closing all use curObj, so SetData must run before the form is used.
Imports System.IO
Imports System.Resources
Imports Newtonsoft.Json
Imports Infragistics.Win
Public Class frm_Osnovno_ARTIKLI_SLIKE_List

#Region "Variables"
    ''' <summary>
    ''' The article list handed in by SetData. Its Lista_DView is the grid's data source, and its
    ''' SortBy_Index and SortBy_Description hold the current sort. It stays Nothing until SetData
    ''' runs, so sorting, the header and printing all depend on that call, and FormClosing sets it
    ''' back to Nothing.
    ''' </summary>
    Public curObj As cls_osn_ARTIKAL_List
    ''' <summary>
    ''' Filtered list built in StartOption_PRINT and read by the POS, A4, PDF, Excel and e-mail
    ''' output methods. It is replaced on each print request, and those output methods expect it to
    ''' be built before they are called.
    ''' </summary>
    Private RetObj_ForPrint As cls_osn_ARTIKAL_List

    Private var_Print_Filter_Index As Integer
    Private var_Print_Filter_Name As String

    ''' <summary>
    ''' Counts of icons and pictures that were actually loaded during the automatic fill.
    ''' bw_main_Subwork_AUTO_UNOS_SLIKE_IKONE resets and raises them, and StartOption_AUTO_INSERT
    ''' reads them after its wait dialog closes to build the summary message.
    ''' </summary>
    Private var_Count_DODANE_IKONE As Integer = 0
    Private var_Count_DODANE_SLIKE As Integer = 0
#End Region

#Region "Form Events"
    ''' <summary>
    ''' Builds the controls, applies the localized texts and skin, then picks the border: a fixed
    ''' single border when the toolbar setting is on, none otherwise. No data is bound here; the
    ''' grid stays empty until SetData is called. Any exception is only logged, which can leave a
    ''' partly prepared form.
    ''' </summary>
    Public Sub New()
        ' Inicijalizuj sve komponente na formi.
        Try

            ' Inicijalizuj sve komponente na formi.
            InitializeComponent()

            SetAllStaticStrings()

            Display_GUI()

            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            ' Each method logs through mod_log_ErrorFileWrite with its own fixed code ahead of the
            ' exception text, so a log entry can be traced back to the method that wrote it.
            mod_log_ErrorFileWrite("478650001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Maps function keys to the same StartOption methods that the bottom buttons call, so the
    ''' keyboard and button paths behave alike. This is the only way to reach these actions in the
    ''' PC layout chosen by Display_GUI, where the buttons are hidden and only the F-key labels are
    ''' shown.
    ''' </summary>
    Private Sub frm_Osn_LstBig_ARTIKLI_IMAGES_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode

                Case Windows.Forms.Keys.F2

                    '----------------------------------------------------------------------------------
                    ' REDOSLIJED
                    '----------------------------------------------------------------------------------
                    StartOption_REDOSLIJED()

                Case Windows.Forms.Keys.F4

                    '----------------------------------------------------------------------------------
                    ' ODABERI IKONU
                    '----------------------------------------------------------------------------------
                    StartOption_ICON_SELECT()

                Case Windows.Forms.Keys.F5

                    '----------------------------------------------------------------------------------
                    ' PONISTI IKONU
                    '----------------------------------------------------------------------------------
                    StartOption_ICON_CLEAR()

                Case Windows.Forms.Keys.F7

                    '----------------------------------------------------------------------------------
                    ' ISPIS
                    '----------------------------------------------------------------------------------
                    StartOption_PRINT()

                Case Windows.Forms.Keys.F9

                    '----------------------------------------------------------------------------------
                    ' ODABERI SLIKU
                    '----------------------------------------------------------------------------------
                    StartOption_IMAGE_SELECT()

                Case Windows.Forms.Keys.F10

                    '----------------------------------------------------------------------------------
                    ' PONISTI SLIKU
                    '----------------------------------------------------------------------------------
                    StartOption_IMAGE_CLEAR()

                Case Windows.Forms.Keys.F11

                    '----------------------------------------------------------------------------------
                    ' OPTIMIZACIJA GALERIJE
                    '----------------------------------------------------------------------------------
                    StartOption_OPTIMIZACIJA_GALERIJE()

                Case Windows.Forms.Keys.F12

                    '----------------------------------------------------------------------------------
                    ' AUTO INSERT
                    '----------------------------------------------------------------------------------
                    StartOption_AUTO_INSERT()

                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller, the same as the Cancel button.
                Case Windows.Forms.Keys.Escape

                    '----------------------------------------------------------------------------------
                    ' CANCEL
                    '----------------------------------------------------------------------------------
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Windows.Forms.Keys.F3

                    '----------------------------------------------------------------------------------
                    ' NOTMAT
                    '----------------------------------------------------------------------------------

                Case Windows.Forms.Keys.F6

                    '----------------------------------------------------------------------------------
                    ' IZMJENA
                    '----------------------------------------------------------------------------------

                Case Windows.Forms.Keys.F8

                    '----------------------------------------------------------------------------------
                    ' BRISANJE
                    '----------------------------------------------------------------------------------


            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("478650002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Empties both unbound image cells in every row, then drops the grid's data source and
    ''' disposes the grid, and finally releases the view and table held by curObj. The cells are
    ''' cleared before unbinding because the loop needs the bound rows to still be there to walk
    ''' them.
    ''' </summary>
    Private Sub frm_Osnovno_ARTIKLI_SLIKE_List_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Kod ultra grida za modernejse dizajne postoji jedan problem (BUG), pri promjeni sortiranja kod grida, podatci u koloni se sortiraju odlično
            ' javlja se BUG da slike pozicionirane u koloni za slike i ikone ostaju na mjestima prije sortiranja U TABELI VIŠE NEMA SLIKA ali ostaju u MEMORIJI
            ' i sa prebacivanjem u MS EXCEL grid izmjesce se, tako da kod nas postoji metoda automatskog čiščenja slike u tabeli.
            Dim tmpRow As UltraWinGrid.UltraGridRow
            ' The enumerator walks the grid's top-level rows, each of which holds the two unbound
            ' cells written by UltraGrid_Main_InitializeRows, the select methods or the automatic
            ' fill.
            Dim repeat_rowIndex As UltraWinGrid.RowEnumerator
            repeat_rowIndex = UltraGrid_Main.Rows.GetEnumerator

            While repeat_rowIndex.MoveNext

                tmpRow = repeat_rowIndex.Current

                tmpRow.Cells("ar_image_added").Value = Nothing
                tmpRow.Cells("ar_icon_added").Value = Nothing

            End While


            ' Details : http://stackoverflow.com/questions/5292527/bug-in-ultragrid-and-embedded-pictures

            ' Dispozuje-mo grid.
            UltraGrid_Main.DataSource = Nothing
            UltraGrid_Main.Dispose()

            ' Dispozuje-mo objekat.
            curObj.Lista_DView = Nothing
            curObj.Lista_DTable = Nothing
            curObj = Nothing

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Public Functions"
    ''' <summary>
    ''' Prepares the caller's list for this form. Two Boolean columns are appended to its table so
    ''' each row can record whether a picture and an icon exist, the default view is reattached, the
    ''' grid is bound to it, and the first sort by index 1 is applied. The caller's object itself is
    ''' changed, not a copy. Its table must not already contain ar_image_exists or ar_icon_exists,
    ''' because DataTable.Columns.Add rejects a duplicate name and the exception would only be
    ''' logged.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_osn_ARTIKAL_List)
        Try

            ' Dodajem trece kolone u tabelu za to da li sadrzi sliku ili ikonu.
            InObj.Lista_DTable.Columns.Add("ar_image_exists", Type.GetType("System.Boolean"))
            InObj.Lista_DTable.Columns.Add("ar_icon_exists", Type.GetType("System.Boolean"))

            ' DView bi trabao biti "null", ali znam za jedan problem kod MS objekta koji se drži tako da ga zato puštam malo duže.
            InObj.Lista_DView = Nothing
            InObj.Lista_DView = InObj.Lista_DTable.DefaultView

            ' objekat u forma na kojoj radim sa podacima.
            curObj = InObj

            ' Izjednačujem Data Source objekta.
            UltraGrid_Main.DataSource = curObj.Lista_DView

            ' da treba sortirati.
            curObj.SortBy_Index = 1
            ' Apply_GridListSort replaces this description with the form prefixed by
            ' str_REDOSLIJED, and fills the bound grid's image cells once this first sort is applied.
            curObj.SortBy_Description = str_SortBy_SIFRA
            Apply_GridListSort()

            ' Postavljam prvi red na aktivni.
            mod_ultra_grid_SelectRow_First(UltraGrid_Main)

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the localized strings into the caption, the headline label, each button and the two
    ''' F-key labels. It touches no data, so the constructor can call it before SetData.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = str_frmOsnArtImgs_Caption
            lbl_main.Text = str_frmOsnArtImgs_Caption

            '-----------------------------------------------------------------------
            ' OSNOVNA DUGMAD
            '-----------------------------------------------------------------------
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED

            UltraButton_Icon_select.Text = str_Btn_ODABERI_IKONU
            UltraButton_Icon_Clear.Text = str_Btn_PONISTI_IKONU

            UltraButton_Image_select.Text = str_Btn_ODABERI_SLIKU
            UltraButton_Image_Clear.Text = str_Btn_PONISTI_SLIKU


            UltraButton_Auto_Insert.Text = str_Btn_AUTOMATSKI_UNOS

            UltraButton_Ispis.Text = str_Btn_ISPIS

            UltraButton_OptimizacijaGalerije.Text = str_Btn_OPTIMIZACIJA_GALERIJE


            '-----------------------------------------------------------------------
            ' OSNOVNI LABELI
            '-----------------------------------------------------------------------
            lab_F_options_1.Text = str_frmOsnArtImgs_F_Options_1
            lab_F_options_2.Text = str_frmOsnArtImgs_F_Options_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the choice table for the sort dialog. The SortIndex values 1 to 5 must match the Case
    ''' numbers in Apply_GridListSort, and StartOption_REDOSLIJED reads the column named SortIndex
    ''' back, so renaming either side breaks the selection. Example: picking the row with SortIndex
    ''' 3 makes Apply_GridListSort sort on ar_cijena.
    ''' </summary>
    Public Function CreateSortByList() As DataTable
        ' Pozovi formu za pregled i Redoslijed podatci.
        Dim RetData As New DataTable
        RetData.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        RetData.Columns.Add("SortByName", Type.GetType("System.String"))

        ' Popunjavam objekat u vizuelne podatke objekta.
        RetData.Rows.Add(1, str_SortBy_SIFRA)
        RetData.Rows.Add(2, str_SortBy_NAZIV)
        RetData.Rows.Add(3, str_SortBy_CIJENA)
        RetData.Rows.Add(4, str_SortBy_KATEGORIJA)
        RetData.Rows.Add(5, str_SortBy_GRUPA)

        Return RetData
    End Function
    ''' <summary>
    ''' Builds the print filter choices from the four Enum_Artikli_Print_Idex values and their
    ''' texts. StartOption_PRINT reads the chosen row's Index and Name cells, so these column names
    ''' must stay as they are. The Index value becomes the filter passed to the print list builder.
    ''' </summary>
    Public Function Get_Print_Info_Type() As DataTable
        ' Pozovi formu za pregled i odabir vrste ispisa.
        Dim RetData As New DataTable
        RetData.Columns.Add("Index", Type.GetType("System.Int32"))
        RetData.Columns.Add("Name", Type.GetType("System.String"))

        ' Popunjavam objekat u vizuelne podatke objekta.
        RetData.Rows.Add(Enum_Artikli_Print_Idex.ALL, str_ArtikliPrintType_ALL)
        RetData.Rows.Add(Enum_Artikli_Print_Idex.NO_ICON, str_ArtikliPrintType_NO_ICON)
        RetData.Rows.Add(Enum_Artikli_Print_Idex.NO_IMAGE, str_ArtikliPrintType_NO_IMAGE)
        RetData.Rows.Add(Enum_Artikli_Print_Idex.NO_ICON_OR_IMAGE, str_ArtikliPrintType_NO_ICON_OR_IMAGE)

        Return RetData
    End Function
    ''' <summary>
    ''' Turns curObj.SortBy_Index into a DataView sort on one column and a description prefixed by
    ''' str_REDOSLIJED, then refills the image cells and rewrites the header. Setting DataView.Sort
    ''' to a bare column name sorts that column ascending. An index outside 1 to 5 matches no case,
    ''' so the view keeps its previous sort and description, but the rows and header are still
    ''' refreshed. Example: index 4 sets Sort to syak_name and the description to str_REDOSLIJED, a
    ''' space, then str_SortBy_KATEGORIJA.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try
            ' Holding temporary variables.
            Dim tmp_gr_Column_Name As String
            ' The case numbers follow the SortIndex values from CreateSortByList; SetData starts
            ' at 1, and StartOption_REDOSLIJED sets later values.
            Select Case curObj.SortBy_Index

                Case 1

                    ' Podesi ime kolone da se sortira po SIFRI i text.
                    tmp_gr_Column_Name = "ar_sifra"
                    curObj.Lista_DView.Sort = tmp_gr_Column_Name
                    curObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_SIFRA


                Case 2

                    ' Podesi ime kolone da se sortira po NAZIV i text.
                    tmp_gr_Column_Name = "ar_naziv"
                    curObj.Lista_DView.Sort = tmp_gr_Column_Name
                    curObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV

                Case 3

                    ' Podesi ime kolone da se sortira po CIJENI i text.
                    tmp_gr_Column_Name = "ar_cijena"
                    curObj.Lista_DView.Sort = tmp_gr_Column_Name
                    curObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_CIJENA

                Case 4

                    ' Podesi ime kolone da se sortira po KATEGORIJI i text.
                    tmp_gr_Column_Name = "syak_name"
                    curObj.Lista_DView.Sort = tmp_gr_Column_Name
                    curObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA

                Case 5

                    ' Podesi ime kolone da se sortira po GRUPI i text.
                    tmp_gr_Column_Name = "ga_name"
                    curObj.Lista_DView.Sort = tmp_gr_Column_Name
                    curObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA

            End Select

            ' Nakon sortiranja ponovo popunjavam slike i ikone po redovima.
            UltraGrid_Main_InitializeRows()

            ' Changes UltraGrid HEADER
            Redisplay_UltraGrid_HEADER()

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the grid caption as the item-count label, a space, the row count, a fixed run of
    ''' spaces, then the sort description. Example: with 25 rows sorted by index 2, the caption is
    ''' str_PT_BROJ_STAVKI_U_LISTI, 25, the spaces, then str_REDOSLIJED and str_SortBy_NAZIV. It
    ''' reads curObj, so it works only after SetData.
    ''' </summary>
    Public Sub Redisplay_UltraGrid_HEADER()
        Try
            ' Izmjeni text u tabovima kao sto su broj stavki.
            UltraGrid_Main.Text = str_PT_BROJ_STAVKI_U_LISTI & " " & UltraGrid_Main.Rows.Count & "           " & curObj.SortBy_Description
        Catch ex As Exception
            mod_log_ErrorFileWrite("478650007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Auto_Insert"
    ''' <summary>
    ''' Walks every grid row. For each article still lacking an icon or a picture, it asks the icon
    ''' or picture library for the nearest-matching file by article name and loads it. It then puts
    ''' the image in the row's unbound cell, sets the matching exists flag, and saves the image to
    ''' the local store under the article name. Rows whose flag is already True are left alone. Both
    ''' library objects are used here; StartOption_AUTO_INSERT loads them first when the picture
    ''' library is still Nothing.
    ''' </summary>
    Public Sub bw_main_Subwork_AUTO_UNOS_SLIKE_IKONE()

        Try

            ' Postavljam broj na nulu.
            var_Count_DODANE_IKONE = 0
            var_Count_DODANE_SLIKE = 0

            Dim ar_id_pk As Integer
            Dim ar_naziv As String
            Dim img_Icon_path As String
            Dim img_image_path As String
            Dim ar_image_exists As Boolean
            Dim ar_icon_exists As Boolean
            Dim img_Icon As Image
            Dim img_image As Image
            Dim tmpRow As UltraWinGrid.UltraGridRow
            Dim rowIndex As UltraWinGrid.RowEnumerator
            rowIndex = UltraGrid_Main.Rows.GetEnumerator

            While rowIndex.MoveNext

                tmpRow = rowIndex.Current

                ' The article name drives both lookups and is also the save key, so two articles
                ' with the same name pass identical arguments to the library lookups and to the
                ' save call.
                ar_id_pk = mod_convert_data_DB_To_APP_Get_INTEGER(tmpRow.Cells("ar_id_pk").Value)
                ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(tmpRow.Cells("ar_naziv").Value)

                ' These flags were set by UltraGrid_Main_InitializeRows from the resized store, so
                ' they decide which rows are skipped; a row is filled only where its flag is
                ' False.
                ar_image_exists = mod_convert_data_DB_To_APP_Get_BOOLEAN(tmpRow.Cells("ar_image_exists").Value)
                ar_icon_exists = mod_convert_data_DB_To_APP_Get_BOOLEAN(tmpRow.Cells("ar_icon_exists").Value)

                ' Resetting both images at the start of each row stops an image found for the
                ' previous row from being written into this one.
                img_Icon = Nothing
                img_image = Nothing

                ' An empty path means no library entry matched. A non-empty path whose file is not
                ' on disk is treated the same way, so only a file that actually loads raises the
                ' counter. Example: 10 rows, 4 without icons, 3 of which match files on disk,
                ' gives var_Count_DODANE_IKONE = 3.
                If Not ar_icon_exists Then
                    img_Icon_path = PubVar_ImagesLibrary_Obj_ICONS.Get_IMAGE_FULL_PATH_By_Nearest_Match_Text(ar_naziv)
                    If img_Icon_path <> "" Then
                        If System.IO.File.Exists(img_Icon_path) Then
                            img_Icon = mod_public_Get_Image_From_file(img_Icon_path)
                        Else
                            ' Ne postoji prava slika.
                            img_Icon = Nothing
                        End If

                    Else
                        ' Ne postoji odgovarajuca slike.
                        img_Icon = Nothing
                    End If

                    If Not img_Icon Is Nothing Then
                        var_Count_DODANE_IKONE += 1
                    End If
                End If


                ' Same lookup as for icons, but in the picture library, and it raises
                ' var_Count_DODANE_SLIKE.
                If Not ar_image_exists Then

                    img_image_path = PubVar_ImagesLibrary_Obj_IMAGES.Get_IMAGE_FULL_PATH_By_Nearest_Match_Text(ar_naziv)
                    If img_image_path <> "" Then
                        If System.IO.File.Exists(img_image_path) Then
                            img_image = mod_public_Get_Image_From_file(img_image_path)
                        Else
                            ' Ne postoji prava slika.
                            img_image = Nothing
                        End If
                    Else
                        ' Ne postoji odgovarajuca slike.
                        img_image = Nothing
                    End If

                    If Not img_image Is Nothing Then
                        var_Count_DODANE_SLIKE += 1
                    End If
                End If


                ' The cell value, the exists flag and the stored file change together, so the
                ' grid, the skip flag and the store agree for this article afterwards.
                If Not ar_icon_exists Then
                    If Not img_Icon Is Nothing Then
                        tmpRow.Cells("ar_icon_added").Value = img_Icon
                        tmpRow.Cells("ar_icon_exists").Value = True
                        '-------------------------------------------------------------------
                        mod_IMAGES_ARTIKLI_Image_SAVE(ar_naziv, img_Icon, Enum_IMAGE_TYPE.ICONS)
                    End If
                End If


                If Not ar_image_exists Then
                    If Not img_image Is Nothing Then
                        tmpRow.Cells("ar_image_added").Value = img_image
                        tmpRow.Cells("ar_image_exists").Value = True
                        '-------------------------------------------------------------------
                        mod_IMAGES_ARTIKLI_Image_SAVE(ar_naziv, img_image, Enum_IMAGE_TYPE.IMAGES)
                    End If
                End If

                ' Selecting and activating each row moves the grid's active row along with the
                ' loop. When the loop ends, the last row is active, and StartOption_AUTO_INSERT
                ' then reloads the preview from it.
                tmpRow.Selected = True
                tmpRow.Activate()

            End While

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650008" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

#Region "Display Data"

    ''' <summary>
    ''' Applies the skin to the form, labels, grid and every button, then picks one of two layouts
    ''' by program type. For Enum_PROGRAM_TYPE.PC, the grid fills the form, both button panels and
    ''' all buttons are hidden, and the two F-key labels are shown. Any other type shows the buttons
    ''' and hides the labels. Both branches set every listed control explicitly, so the result does
    ''' not depend on designer defaults.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' Labeli.
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_MAIN(lbl_artikal_name)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            ' ostali elementi
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            '-----------------------------------------------------------------------
            ' LEFT BUTTONS
            '-----------------------------------------------------------------------

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Icon_select)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Icon_Clear)


            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Image_select)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Image_Clear)


            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Auto_Insert)

            '-----------------------------------------------------------------------
            ' RIGHT BUTTONS
            '-----------------------------------------------------------------------

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OptimizacijaGalerije)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ispis)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            '-----------------------------------------------------------------------
            ' NAVIGATION BUTTONS
            '-----------------------------------------------------------------------

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                UltraGrid_Main.Dock = DockStyle.Fill

                ' Opts
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                UltraButton_Redoslijed.Visible = False

                UltraButton_Icon_select.Visible = False
                UltraButton_Icon_Clear.Visible = False


                UltraButton_Image_select.Visible = False
                UltraButton_Image_Clear.Visible = False

                UltraButton_Auto_Insert.Visible = False

                UltraButton_OptimizacijaGalerije.Visible = False

                UltraButton_Ispis.Visible = False

                UltraButton_Cancel.Visible = False

                ' Navig
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else

                ' Opts
                Panel_Buttons_UpDown.Visible = True
                Panel_Bottom_Buttons.Visible = True

                UltraButton_Redoslijed.Visible = True

                UltraButton_Icon_select.Visible = True
                UltraButton_Icon_Clear.Visible = True


                UltraButton_Image_select.Visible = True
                UltraButton_Image_Clear.Visible = True

                UltraButton_Auto_Insert.Visible = True

                UltraButton_OptimizacijaGalerije.Visible = True

                UltraButton_Ispis.Visible = True

                UltraButton_Cancel.Visible = True

                ' Navig
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                ' Opts
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Splits the panel height among the four navigation buttons, with gaps of
    ''' var_RazmakIzmedjuBotuna between them. Each height is (H − 3·gap) / 4 stored in an Integer,
    ''' so the fraction is rounded, and the last button is stretched to the panel's bottom to absorb
    ''' the remainder. Example with H = 401 and a gap of 4: (401 − 12) / 4 = 97.25, rounded to 97;
    ''' the tops are 0, 101, 202 and 303, and the last height becomes 401 − 303 = 98.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try

            '   Rezolucija   Naredjene velicine (mogu se izmjeniti po potrebi)
            '       
            '   1280x1024   VER:4  -  1280x1024
            '   1280x960    VER:4  -  1280x960
            '   1280x800    VER:3  -  1280x799
            '   1280x768    VER:3  -   1280x767
            '   1152x864    VER:3  -   1152x863
            '   1024x768    VER:2  -   1024x767
            '   800x600     VER:1  -   799x599
            '   640x480     VER:1  -   639x479

            Dim button_number_Height As Integer
            Dim ReportPanelViewStarted_Height As Integer
            Dim button_Height_Original As Integer

            button_number_Height = 4
            ReportPanelViewStarted_Height = Me.Panel_Buttons_UpDown.Height

            ' Posto nikad ne može tačno ispasti veli.
            button_Height_Original = (ReportPanelViewStarted_Height - ((button_number_Height - 1) * var_RazmakIzmedjuBotuna)) / button_number_Height

            UltraButton_page_up.Height = button_Height_Original
            UltraButton_up.Height = button_Height_Original
            UltraButton_down.Height = button_Height_Original
            UltraButton_page_down.Height = button_Height_Original


            ' Setting upper locations    lokacija buttons
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, button_Height_Original + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * button_Height_Original) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (3 * button_Height_Original) + (3 * var_RazmakIzmedjuBotuna))
            ' This replaces the height set above, so the bottom edge meets the panel edge
            ' whichever way the division rounded.
            UltraButton_page_down.Height = ReportPanelViewStarted_Height - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lays out the nine bottom buttons side by side. Each width is (W − 8·gap) / 9 rounded into an
    ''' Integer, and button k (0 to 8) starts at k·(width + gap). Only X and width change; each
    ''' button keeps its Y. Example with W = 900 and a gap of 4: (900 − 32) / 9 ≈ 96.44, rounded to
    ''' 96; the buttons start at 0, 100, 200 and so on up to 800.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            'Locationi dugmadi na donjem panelu.

            Dim button_number_Width As Integer
            Dim VitalPanel_Width As Integer
            Dim ReportPanelViewStarted_Height As Integer
            Dim button_Width_Original As Integer
            button_number_Width = 9

            VitalPanel_Width = Me.Panel_Bottom_Buttons.Width
            ReportPanelViewStarted_Height = Me.Panel_Bottom_Buttons.Height

            ' Posto nikad ne može tačno ispasti veli.
            button_Width_Original = (VitalPanel_Width - ((button_number_Width - 1) * var_RazmakIzmedjuBotuna)) / button_number_Width
            UltraButton_Redoslijed.Width = button_Width_Original
            UltraButton_Icon_select.Width = button_Width_Original
            UltraButton_Icon_Clear.Width = button_Width_Original
            UltraButton_Image_select.Width = button_Width_Original
            UltraButton_Image_Clear.Width = button_Width_Original
            UltraButton_Auto_Insert.Width = button_Width_Original

            UltraButton_OptimizacijaGalerije.Width = button_Width_Original
            UltraButton_Ispis.Width = button_Width_Original
            UltraButton_Cancel.Width = button_Width_Original

            ' Setting lower locations    lokacija buttons
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)

            UltraButton_Icon_select.Location = New Point(button_Width_Original + var_RazmakIzmedjuBotuna, UltraButton_Icon_select.Location.Y)
            UltraButton_Icon_Clear.Location = New Point((2 * button_Width_Original) + (2 * var_RazmakIzmedjuBotuna), UltraButton_Icon_Clear.Location.Y)

            UltraButton_Image_select.Location = New Point((3 * button_Width_Original) + (3 * var_RazmakIzmedjuBotuna), UltraButton_Image_select.Location.Y)
            UltraButton_Image_Clear.Location = New Point((4 * button_Width_Original) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Image_Clear.Location.Y)

            UltraButton_Auto_Insert.Location = New Point((5 * button_Width_Original) + (5 * var_RazmakIzmedjuBotuna), UltraButton_Auto_Insert.Location.Y)

            UltraButton_OptimizacijaGalerije.Location = New Point((6 * button_Width_Original) + (6 * var_RazmakIzmedjuBotuna), UltraButton_OptimizacijaGalerije.Location.Y)
            UltraButton_Ispis.Location = New Point((7 * button_Width_Original) + (7 * var_RazmakIzmedjuBotuna), UltraButton_Ispis.Location.Y)

            UltraButton_Cancel.Location = New Point((8 * button_Width_Original) + (8 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)

            ' Cancel takes whatever width is left, so the row ends exactly at the panel edge. In
            ' the example above, its width is 900 − 800 = 100; if the division had rounded up,
            ' Cancel would shrink instead.
            UltraButton_Cancel.Width = VitalPanel_Width - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the active article's name together with its full-size picture and icon from the local
    ''' store, falling back to the empty placeholders when nothing is stored. It reads
    ''' UltraGrid_Main.ActiveRow and ignores its arguments, which is why StartOption_AUTO_INSERT can
    ''' call it directly with Nothing. The grid cells hold resized images from
    ''' UltraGrid_Main_InitializeRows, while this preview uses the original ones.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            ' Izvlacim naziv aktivnog artikla.
            Dim ar_naziv_AKT As String
            ar_naziv_AKT = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("ar_naziv").Value)

            Dim ar_img_AKT As Image
            Dim ar_ico_AKT As Image

            ar_img_AKT = mod_IMAGES_ARTIKLI_Image_Original_GET(ar_naziv_AKT, Enum_IMAGE_TYPE.IMAGES)
            ar_ico_AKT = mod_IMAGES_ARTIKLI_Image_Original_GET(ar_naziv_AKT, Enum_IMAGE_TYPE.ICONS)

            ' Provjeravam weather images exists.
            If ar_img_AKT Is Nothing Then
                ar_img_AKT = var_image_Artikal_SLIKA_EMPTY
            End If

            ' Provjeravam weather icon exists.
            If ar_ico_AKT Is Nothing Then
                ar_ico_AKT = var_image_Artikal_IKONA_EMPTY
            End If

            PictureBox_ArticlePicture.Image = ar_img_AKT
            PictureBox_ArticleIcon.Image = ar_ico_AKT

            lbl_artikal_name.Text = ar_naziv_AKT

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shapes the main grid when its data source is bound. Every column is first hidden by the
    ''' helper, rows size automatically up to three lines, and the two image columns are added as
    ''' unbound Image-style columns if the band does not already have them. The Exists checks matter
    ''' because the layout event can run again for the same band, and adding a key twice would fail.
    ''' The eight helper calls then give each shown column a header text, a format, a width, two
    ''' alignments and an index from 0 to 7 in call order.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' sakrivam sve kolone.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Setting Original row size.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowSizingAutoMaxLines = 3


            UltraGrid_Main.DisplayLayout.Bands(0).Override.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle

            ' Forming "ar_image_added" and "ar_icon_added" in coulming on grid.
            If Not UltraGrid_Main.DisplayLayout.Bands(0).Columns.Exists("ar_image_added") Then
                ' Unbound columns exist only in the grid, not in curObj's table, so their cells
                ' stay where they are when the rows are re-sorted; that is why Apply_GridListSort
                ' refills them after every sort.
                Dim column_image_added As UltraWinGrid.UltraGridColumn = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Add("ar_image_added")
                column_image_added.DataType = GetType(System.Drawing.Image)
                column_image_added.Style = UltraWinGrid.ColumnStyle.Image
                column_image_added.CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                column_image_added.CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            End If

            If Not UltraGrid_Main.DisplayLayout.Bands(0).Columns.Exists("ar_icon_added") Then
                Dim column_icon_added As UltraWinGrid.UltraGridColumn = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Add("ar_icon_added")
                column_icon_added.DataType = GetType(System.Drawing.Image)
                column_icon_added.Style = UltraWinGrid.ColumnStyle.Image
                column_icon_added.CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                column_icon_added.CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            End If


            '------------------------------------------------------------------------------------------
            ' Detail::  ' Font size mora biti smanjen za dva jer prilikom printanja dodje do povecanja za dva
            ' Temu uključiti kada se to menja.
            UltraGrid_Main.DisplayLayout.CaptionAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.FontData.Bold = DefaultableBoolean.False


            ' Unosim glavne kolone.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SFR, "", 36, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV, "", 180, HAlign.Left, HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 40, HAlign.Right, HAlign.Right, 2)
            ' N2 is the standard .NET numeric format with two decimals, so a price of 3.5 shows as
            ' 3.50, with group separators and decimal mark taken from the current culture.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_cijena", str_GridHeader_CIJENA, "N2", 60, HAlign.Right, HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "syak_name", str_GridHeader_KATEG, "", 70, HAlign.Right, HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ga_name", str_GridHeader_GRUPA, "", 150, HAlign.Right, HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_icon_added", str_GridHeader_IKONA, "", 90, HAlign.Center, HAlign.Center, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_image_added", str_GridHeader_SLIKA, "", 100, HAlign.Center, HAlign.Center, 7)

            ' Setting COLUMN appereance.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Header.Appearance.FontData.SizeInPoints = 12
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.Bold = DefaultableBoolean.True

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills each row's two unbound image cells with the resized images from the local store, keyed
    ''' by article name, and records in the bound exists columns whether a real image was found. A
    ''' missing image gets the empty placeholder and a False flag, so both cells of every row are
    ''' written in this pass.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeRows()
        Try

            ' Layout is suspended for the fill and resumed afterwards, and DoEvents at each end
            ' lets queued messages, including repaints, be processed. The catch resumes layout
            ' too, so a failure partway through does not leave the grid suspended.
            UltraGrid_Main.SuspendLayout()
            Application.DoEvents()

            Dim tmpRow As UltraWinGrid.UltraGridRow
            Dim rowIndex As UltraWinGrid.RowEnumerator
            rowIndex = UltraGrid_Main.Rows.GetEnumerator

            Dim ar_naziv As String
            Dim ar_img As Image
            Dim ar_ico As Image

            While rowIndex.MoveNext

                tmpRow = rowIndex.Current
                ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(tmpRow.Cells("ar_naziv").Value)

                ' READ IMAGE
                ' Pokušavam da izvučem finalnu sliku koja je predviđena.
                ar_img = mod_IMAGES_ARTIKLI_Image_Resized_GET(ar_naziv, Enum_IMAGE_TYPE.IMAGES)
                ar_ico = mod_IMAGES_ARTIKLI_Image_Resized_GET(ar_naziv, Enum_IMAGE_TYPE.ICONS)

                ' Provjeravam weather image exists.
                If Not ar_img Is Nothing Then
                    tmpRow.Cells("ar_image_added").Value = ar_img
                    ' True or False goes into the bound Boolean column, which the automatic fill
                    ' and the selection methods use as the record of what is stored.
                    tmpRow.Cells("ar_image_exists").Value = True
                Else
                    tmpRow.Cells("ar_image_added").Value = var_image_Artikal_SLIKA_EMPTY
                    tmpRow.Cells("ar_image_exists").Value = False
                End If


                ' Provjeravam weather icon exists.
                If Not ar_ico Is Nothing Then
                    tmpRow.Cells("ar_icon_added").Value = ar_ico
                    tmpRow.Cells("ar_icon_exists").Value = True
                Else
                    tmpRow.Cells("ar_icon_added").Value = var_image_Artikal_IKONA_EMPTY
                    tmpRow.Cells("ar_icon_exists").Value = False
                End If

            End While

            UltraGrid_Main.ResumeLayout()
            Application.DoEvents()

        Catch ex As Exception

            UltraGrid_Main.ResumeLayout()
            Application.DoEvents()

            mod_log_ErrorFileWrite("478650014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shapes the Excel export grid when StartOption_CREATE_EXCEL binds it to the print list. It
    ''' uses the same six data columns, fonts and indexes as the main grid. In place of image cells,
    ''' it shows ar_icon_DESC and ar_image_DESC under the icon and picture headers, with the same
    ''' indexes 6 and 7 the main grid gives its image columns.
    ''' </summary>
    Private Sub UltraGrid_Main_For_Excel_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main_For_Excel.InitializeLayout
        Try

            ' sakrivam sve kolone.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main_For_Excel)

            ' Setting Original row size.
            UltraGrid_Main_For_Excel.DisplayLayout.Bands(0).Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed

            UltraGrid_Main_For_Excel.DisplayLayout.Bands(0).Override.CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle


            '------------------------------------------------------------------------------------------
            ' Detail::  ' Font size mora biti smanjen za dva jer prilikom printanja dodje do povecanja za dva
            ' Temu uključiti kada se to menja.
            UltraGrid_Main_For_Excel.DisplayLayout.CaptionAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main_For_Excel.DisplayLayout.Bands(0).Override.HeaderAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main_For_Excel.DisplayLayout.Bands(0).Override.RowAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main_For_Excel.DisplayLayout.Bands(0).Override.RowAppearance.FontData.Bold = DefaultableBoolean.False


            ' Unosim glavne kolone.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_For_Excel, "ar_sifra", str_GridHeader_SFR, "", 36, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_For_Excel, "ar_naziv", str_GridHeader_NAZIV, "", 180, HAlign.Left, HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_For_Excel, "ar_jmj", str_GridHeader_JMJ, "", 40, HAlign.Right, HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_For_Excel, "ar_cijena", str_GridHeader_CIJENA, "N2", 60, HAlign.Right, HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_For_Excel, "syak_name", str_GridHeader_KATEG, "", 70, HAlign.Right, HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_For_Excel, "ga_name", str_GridHeader_GRUPA, "", 150, HAlign.Right, HAlign.Right, 5)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_For_Excel, "ar_icon_DESC", str_GridHeader_IKONA, "", 90, HAlign.Center, HAlign.Center, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main_For_Excel, "ar_image_DESC", str_GridHeader_SLIKA, "", 100, HAlign.Center, HAlign.Center, 7)

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650015" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Buttons handle dispose"

    ''' <summary>
    ''' Shared by the four navigation buttons. It passes the clicked button's Name to
    ''' mod_ultra_grid_NavigateBtnPresseed, so renaming one of these buttons in the designer changes
    ''' what that helper receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try


            Dim var_btn_sender As Infragistics.Win.Misc.UltraButton
            var_btn_sender = CType(sender, Infragistics.Win.Misc.UltraButton)

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, var_btn_sender.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Routes every bottom button by its Name string to the same StartOption method the F-key
    ''' handler uses. If a button is renamed in the designer, its Case stops matching, and the click
    ''' then does nothing, with no error raised.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Auto_Insert.Click, UltraButton_Cancel.Click, UltraButton_Redoslijed.Click, UltraButton_Icon_select.Click, UltraButton_Icon_Clear.Click, UltraButton_Image_select.Click, UltraButton_Image_Clear.Click, UltraButton_Ispis.Click, UltraButton_OptimizacijaGalerije.Click
        Try
            Select Case CType(sender, Infragistics.Win.Misc.UltraButton).Name

                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()

                Case "UltraButton_Icon_select"
                    StartOption_ICON_SELECT()

                Case "UltraButton_Icon_Clear"
                    StartOption_ICON_CLEAR()

                Case "UltraButton_Image_select"
                    StartOption_IMAGE_SELECT()

                Case "UltraButton_Image_Clear"
                    StartOption_IMAGE_CLEAR()

                Case "UltraButton_Auto_Insert"
                    StartOption_AUTO_INSERT()

                Case "UltraButton_OptimizacijaGalerije"
                    StartOption_OPTIMIZACIJA_GALERIJE()

                Case "UltraButton_Ispis"
                    StartOption_PRINT()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the sort chooser filled by CreateSortByList. Only when it returns OK is the chosen
    ''' SortIndex stored in curObj and the list re-sorted; a cancelled dialog leaves the current
    ''' sort untouched. The form is refreshed right after the dialog closes so the area it covered
    ''' is repainted before the re-sort runs.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try

            Dim cur_SORT_BY_Form As New frm_Pub_LIST_SELECT_SORTBY
            cur_SORT_BY_Form.SetData(CreateSortByList)
            cur_SORT_BY_Form.ShowDialog()

            Me.Refresh()
            Application.DoEvents()

            If cur_SORT_BY_Form.DialogResult = System.Windows.Forms.DialogResult.OK Then

                curObj.SortBy_Index = mod_convert_data_DB_To_APP_Get_INTEGER(cur_SORT_BY_Form.sel_SortByRow.Cells("SortIndex").Value)

                ' Aplikujem sortiranje po listi.
                Apply_GridListSort()
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("478650018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick an icon for the active row from the icon library. If the picture library
    ''' object is still Nothing, a wait dialog loads the libraries first. On Abort, the wait
    ''' dialog's error text is shown and the method stops. A chosen file is loaded once, and the
    ''' same Image goes to the preview box, the row's icon cell and the local store under the
    ''' article name. An empty path or a non-OK library dialog changes nothing.
    ''' </summary>
    Public Sub StartOption_ICON_SELECT()
        Try

            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim tmpRow As UltraWinGrid.UltraGridRow
                tmpRow = UltraGrid_Main.ActiveRow

                Dim tmp_ar_naziv As String

                ' Get item_naziv. 
                tmp_ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(tmpRow.Cells("ar_naziv").Value)

                ' Library odabir slika, stvaram novu formu.
                If PubVar_ImagesLibrary_Obj_IMAGES Is Nothing Then

                    Dim frmMain As frm_Pub_WAIT_BW_MAIN
                    frmMain = New frm_Pub_WAIT_BW_MAIN
                    frmMain.enum_IndexDBAction = Enum_DB_Wait.LOAD_IMAGE_LIBRARY
                    frmMain.ShowDialog()

                    ' ResObj becomes the picture library and ResObj2 the icon library; both come
                    ' from one load, which is why only the picture library is tested above.
                    If frmMain.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' Izvucem rezultat.
                        PubVar_ImagesLibrary_Obj_IMAGES = frmMain.ResObj
                        PubVar_ImagesLibrary_Obj_ICONS = frmMain.ResObj2

                    ElseIf frmMain.DialogResult = Windows.Forms.DialogResult.Abort Then

                        Dim currFrmMsg As frm_Pub_MESSAGEBOX
                        currFrmMsg = New frm_Pub_MESSAGEBOX(frmMain.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        currFrmMsg.ShowDialog()

                        ' Abort,
                        Exit Sub

                    End If

                End If

                Dim frmMain_Lib As frm_Pub_SELECT_IMAGE_LIBRARY
                ' The icon library object is passed with Enum_IMAGE_TYPE.ICONS, so the dialog
                ' offers icons rather than pictures.
                frmMain_Lib = New frm_Pub_SELECT_IMAGE_LIBRARY(PubVar_ImagesLibrary_Obj_ICONS, Enum_IMAGE_TYPE.ICONS)
                frmMain_Lib.ShowDialog()

                If frmMain_Lib.DialogResult = Windows.Forms.DialogResult.OK Then
                    If frmMain_Lib.var_Sel_Image_PATH <> "" Then

                        ' Pamtim odabrani path.
                        ' Uz pomoc path-a kopiram sliku u app_images_Artikl.
                        Dim var_Image_Selected As System.Drawing.Image
                        var_Image_Selected = mod_public_Get_Image_From_file(frmMain_Lib.var_Sel_Image_PATH)

                        ' Pop image in preview
                        PictureBox_ArticleIcon.Image = var_Image_Selected
                        tmpRow.Cells("ar_icon_added").Value = var_Image_Selected
                        tmpRow.Cells("ar_icon_exists").Value = True

                        ' Snimi image u local image library.
                        mod_IMAGES_ARTIKLI_Image_SAVE(tmp_ar_naziv, var_Image_Selected, Enum_IMAGE_TYPE.ICONS)

                    End If

                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' After a confirmation that must return OK, puts the empty placeholder in the active row's
    ''' icon cell, sets its exists flag to False, and deletes the stored icon for the article name.
    ''' Because the flag is now False, a later automatic fill will try this article again. Without
    ''' an active row, nothing is asked.
    ''' </summary>
    Public Sub StartOption_ICON_CLEAR()
        Try

            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim tmpRow As UltraWinGrid.UltraGridRow
                tmpRow = UltraGrid_Main.ActiveRow

                Dim currFrmMsg As frm_Pub_MESSAGEBOX
                currFrmMsg = New frm_Pub_MESSAGEBOX(str_frmOsnArtImgs_MsgBox_DeleteIcon_Ask, Enum_MessageBox.MSG_QUESTION)
                currFrmMsg.ShowDialog()

                If currFrmMsg.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim tmp_ar_naziv As String

                    ' Get item_naziv. 
                    tmp_ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(tmpRow.Cells("ar_naziv").Value)

                    ' Dispose to empty.

                    tmpRow.Cells("ar_icon_added").Value = var_image_Artikal_IKONA_EMPTY
                    tmpRow.Cells("ar_icon_exists").Value = False

                    ' Brisem iz local IMage library.
                    mod_IMAGES_ARTIKLI_Image_DELETE(tmp_ar_naziv, Enum_IMAGE_TYPE.ICONS)

                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650020" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as StartOption_ICON_SELECT, but for pictures. The libraries are loaded when needed
    ''' and the picture library dialog is opened. A chosen file is saved under the article name
    ''' before the preview box, the row's picture cell and its flag are updated.
    ''' </summary>
    Public Sub StartOption_IMAGE_SELECT()
        Try

            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim tmpRow As UltraWinGrid.UltraGridRow
                tmpRow = UltraGrid_Main.ActiveRow

                Dim tmp_ar_naziv As String

                ' Get item_naziv. 
                tmp_ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(tmpRow.Cells("ar_naziv").Value)

                If PubVar_ImagesLibrary_Obj_IMAGES Is Nothing Then

                    Dim frmMain As frm_Pub_WAIT_BW_MAIN
                    frmMain = New frm_Pub_WAIT_BW_MAIN
                    frmMain.enum_IndexDBAction = Enum_DB_Wait.LOAD_IMAGE_LIBRARY
                    frmMain.ShowDialog()

                    If frmMain.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' Izvucem rezultat.
                        PubVar_ImagesLibrary_Obj_IMAGES = frmMain.ResObj
                        PubVar_ImagesLibrary_Obj_ICONS = frmMain.ResObj2

                    ElseIf frmMain.DialogResult = Windows.Forms.DialogResult.Abort Then

                        Dim currFrmMsg As frm_Pub_MESSAGEBOX
                        currFrmMsg = New frm_Pub_MESSAGEBOX(frmMain.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        currFrmMsg.ShowDialog()

                        ' Abort,
                        Exit Sub

                    End If

                End If

                ' Library odabir slika, stvaram novu formu.
                Dim frmMain_Lib As frm_Pub_SELECT_IMAGE_LIBRARY
                frmMain_Lib = New frm_Pub_SELECT_IMAGE_LIBRARY(PubVar_ImagesLibrary_Obj_IMAGES, Enum_IMAGE_TYPE.IMAGES)
                frmMain_Lib.ShowDialog()

                If frmMain_Lib.DialogResult = Windows.Forms.DialogResult.OK Then
                    If frmMain_Lib.var_Sel_Image_PATH <> "" Then
                        ' Pamtim odabrani path.
                        ' Uz pomoc path-a kopiram sliku u app_images_Artikl.
                        Dim var_Image_Selected As System.Drawing.Image
                        var_Image_Selected = mod_public_Get_Image_From_file(frmMain_Lib.var_Sel_Image_PATH)
                        ' Pohrani to u local image libraruy.
                        mod_IMAGES_ARTIKLI_Image_SAVE(tmp_ar_naziv, var_Image_Selected, Enum_IMAGE_TYPE.IMAGES)

                        ' Pop image in preview
                        PictureBox_ArticlePicture.Image = var_Image_Selected
                        tmpRow.Cells("ar_image_added").Value = var_Image_Selected
                        tmpRow.Cells("ar_image_exists").Value = True

                    End If
                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Counterpart of StartOption_ICON_CLEAR for the picture. On OK, the picture cell gets the
    ''' empty placeholder, its flag becomes False, and the stored picture for the article name is
    ''' deleted.
    ''' </summary>
    Public Sub StartOption_IMAGE_CLEAR()
        Try

            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim tmpRow As UltraWinGrid.UltraGridRow
                tmpRow = UltraGrid_Main.ActiveRow

                Dim currFrmMsg As frm_Pub_MESSAGEBOX
                currFrmMsg = New frm_Pub_MESSAGEBOX(str_frmOsnArtImgs_MsgBox_DeleteImage_Ask, Enum_MessageBox.MSG_QUESTION)
                currFrmMsg.ShowDialog()

                If currFrmMsg.DialogResult = Windows.Forms.DialogResult.OK Then

                    Dim tmp_ar_naziv As String

                    ' Get item_naziv. 
                    tmp_ar_naziv = mod_convert_data_DB_To_APP_Get_TEXT(tmpRow.Cells("ar_naziv").Value)

                    ' Dispose to empty.
                    tmpRow.Cells("ar_image_added").Value = var_image_Artikal_SLIKA_EMPTY
                    tmpRow.Cells("ar_image_exists").Value = False

                    ' Brisem iz local image library.
                    mod_IMAGES_ARTIKLI_Image_DELETE(tmp_ar_naziv, Enum_IMAGE_TYPE.IMAGES)

                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650022" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Asks for confirmation and loads the libraries when needed. It then shows a
    ''' frm_Pub_WAIT_INSIDE_THREAD dialog given this form and
    ''' Enum_Wait_SameThread.AUTO_UNOS_SLIKE_IKONE. Afterwards it reloads the preview and reports
    ''' the counters that bw_main_Subwork_AUTO_UNOS_SLIKE_IKONE fills. Example: with 3 pictures and
    ''' 5 icons added, the message is str_frmOsnArtImgs_MsgBox_AutoInsert_Done, then the pictures
    ''' label with 3 and a period, then the icons label with 5 and a period.
    ''' </summary>
    Public Sub StartOption_AUTO_INSERT()
        Try

            Dim currFrmMsg As frm_Pub_MESSAGEBOX
            currFrmMsg = New frm_Pub_MESSAGEBOX(str_frmOsnArtImgs_MsgBox_AutoInsert_Ask, Enum_MessageBox.MSG_QUESTION)
            currFrmMsg.ShowDialog()

            If currFrmMsg.DialogResult = Windows.Forms.DialogResult.OK Then

                ' UČITAVAM PODATCI U LIBRARY MNOGO BITNO JE RADI AUTOMATIKE.
                If PubVar_ImagesLibrary_Obj_IMAGES Is Nothing Then

                    Dim frmMain As frm_Pub_WAIT_BW_MAIN
                    frmMain = New frm_Pub_WAIT_BW_MAIN
                    frmMain.enum_IndexDBAction = Enum_DB_Wait.LOAD_IMAGE_LIBRARY
                    frmMain.ShowDialog()

                    If frmMain.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' Izvucem rezultat.
                        PubVar_ImagesLibrary_Obj_IMAGES = frmMain.ResObj
                        PubVar_ImagesLibrary_Obj_ICONS = frmMain.ResObj2

                    ElseIf frmMain.DialogResult = Windows.Forms.DialogResult.Abort Then

                        Dim currFrmMsgB As frm_Pub_MESSAGEBOX
                        currFrmMsgB = New frm_Pub_MESSAGEBOX(frmMain.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                        currFrmMsgB.ShowDialog()

                        ' Abort,
                        Exit Sub

                    End If

                End If


                ' PRIPREMA PODATCI
                Dim cur_FRM_WAIT As frm_Pub_WAIT_INSIDE_THREAD
                cur_FRM_WAIT = New frm_Pub_WAIT_INSIDE_THREAD(Me, Enum_Wait_SameThread.AUTO_UNOS_SLIKE_IKONE, str_UC_Admin_WaitMsg_Main_UNOS_SLIKA_IKONA, str_UC_Admin_WaitMsg_Desc_UNOS_SLIKA_IKONA)
                cur_FRM_WAIT.ShowDialog()

                ' The form is repainted after the wait dialog closes, before the preview is
                ' reloaded for the row the fill left active.
                Me.Refresh()
                Application.DoEvents()

                ' Uzimam od artikla prvu sliku.
                UltraGrid_Main_AfterRowActivate(Nothing, Nothing)

                ' Prikazi poruku da zavrsio uspesno.
                Dim message_Done As String
                message_Done = str_frmOsnArtImgs_MsgBox_AutoInsert_Done
                message_Done &= " " & str_PT_BROJ_DODANIH_SLIKA & " " & var_Count_DODANE_SLIKE.ToString() & "."
                message_Done &= " " & str_PT_BROJ_DODANIH_IKONA & " " & var_Count_DODANE_IKONE.ToString() & "."

                Dim currFrmMsgD As frm_Pub_MESSAGEBOX
                currFrmMsgD = New frm_Pub_MESSAGEBOX(message_Done, Enum_MessageBox.MSG_INFO)
                currFrmMsgD.ShowDialog()

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650023" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' After confirmation, runs the gallery task behind a progress dialog given
    ''' Enum_DB_Wait_With_Progress.GALERIJA_SLIKA_OPTIMIZACIJA and the database object. An empty
    ''' Var_ErrorDescription counts as success: ResObj and ResObj2 are then read as the icon and
    ''' picture counts and shown after the deleted-icons and deleted-pictures labels. Any other text
    ''' is shown as an error. Here ResObj holds icons first, the reverse of the library load, where
    ''' ResObj is the picture library.
    ''' </summary>
    Public Sub StartOption_OPTIMIZACIJA_GALERIJE()
        Try

            Dim currFrmMsg As frm_Pub_MESSAGEBOX
            currFrmMsg = New frm_Pub_MESSAGEBOX(str_frmOsnArtImgs_MsgBox_Optimizacija_Ask, Enum_MessageBox.MSG_QUESTION)
            currFrmMsg.ShowDialog()

            If currFrmMsg.DialogResult = Windows.Forms.DialogResult.OK Then

                ' Pripremamo podatke.
                Dim cur_FRM_WAIT_CLEAR As frm_Pub_WAIT_BW_PROGRESS
                cur_FRM_WAIT_CLEAR = New frm_Pub_WAIT_BW_PROGRESS(Enum_DB_Wait_With_Progress.GALERIJA_SLIKA_OPTIMIZACIJA, var_DatabaseObject, str_UC_Admin_WaitMsg_GALERIJA_SLIKA_OPTIMIZACIJA)
                cur_FRM_WAIT_CLEAR.ShowDialog()

                Me.Refresh()
                Application.DoEvents()

                If cur_FRM_WAIT_CLEAR.Var_ErrorDescription = "" Then

                    'izvlacimo rezultat.
                    Dim count_ICONE_OBR As Integer
                    Dim count_SLIKE_OBR As Integer
                    count_ICONE_OBR = cur_FRM_WAIT_CLEAR.ResObj
                    count_SLIKE_OBR = cur_FRM_WAIT_CLEAR.ResObj2

                    ' Prikazi poruku o rezultatu.
                    Dim message_Done As String
                    message_Done = ""

                    message_Done &= str_frmOsnArtImgs_MsgBox_Optimizacija_Done
                    message_Done &= " " & str_PT_BROJ_IZBRISANIH_IKONA & " " & count_ICONE_OBR.ToString() & "."
                    message_Done &= " " & str_PT_BROJ_IZBRISANIH_SLIKA & " " & count_SLIKE_OBR.ToString() & "."

                    Dim currFrmMsg_Done As frm_Pub_MESSAGEBOX
                    currFrmMsg_Done = New frm_Pub_MESSAGEBOX(message_Done, Enum_MessageBox.MSG_INFO)
                    currFrmMsg_Done.ShowDialog()

                Else

                    ' Ako posauje greska onda prikazi gresku.
                    Dim currFrmMsg_Error As frm_Pub_MESSAGEBOX
                    currFrmMsg_Error = New frm_Pub_MESSAGEBOX(cur_FRM_WAIT_CLEAR.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                    currFrmMsg_Error.ShowDialog()

                End If

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650024" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Start Option"


    ''' <summary>
    ''' Printing happens in two steps: the user first picks a filter from Get_Print_Info_Type, then
    ''' an output. On OK, a new RetObj_ForPrint takes curObj's sort index and description, the
    ''' chosen filter's Index and Name, and a table built from the current view with that filter;
    ''' only after that is the output dialog shown. Indexes 1 to 5 pick POS, A4, PDF, Excel or
    ''' e-mail. Any other index does nothing further, but RetObj_ForPrint stays built.
    ''' </summary>
    Public Sub StartOption_PRINT()
        Try

            Dim c_frm_SelectList As New frm_Pub_LIST_SELECT_SMALL
            c_frm_SelectList.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_ARTIKALA_IMAGE_INFO_TYPE
            c_frm_SelectList.SetData(Get_Print_Info_Type)
            c_frm_SelectList.ShowDialog()

            If c_frm_SelectList.DialogResult = Windows.Forms.DialogResult.OK Then

                ' RETURN OBJECT IS LIST OF PROIZVODI
                RetObj_ForPrint = New cls_osn_ARTIKAL_List

                ' SORT BY 
                RetObj_ForPrint.SortBy_Index = curObj.SortBy_Index
                RetObj_ForPrint.SortBy_Description = curObj.SortBy_Description


                ' FILTER BY 
                RetObj_ForPrint.Filter_Main_Index = mod_convert_data_DB_To_APP_Get_INTEGER(c_frm_SelectList.sel_SortByRow.Cells("Index").Value)
                RetObj_ForPrint.Filter_Main_Description = mod_convert_data_DB_To_APP_Get_TEXT(c_frm_SelectList.sel_SortByRow.Cells("Name").Value)
                ' Generisanje liste.
                RetObj_ForPrint.Lista_DTable = mod_object_to_object_Get_LISTA_ARTIKALA_From_Data_VIEW(curObj.Lista_DView, RetObj_ForPrint.Filter_Main_Index)
                ' The output methods read Lista_DView, so the new table's default view is exposed
                ' alongside it.
                RetObj_ForPrint.Lista_DView = RetObj_ForPrint.Lista_DTable.DefaultView

                ' ************************************************************************************
                ' WORK ABOUT G FORMS

                Dim cur_Frm_Print As New frm_Pub_PRINT_SELECT
                cur_Frm_Print.ShowDialog()
                Me.Refresh()

                Application.DoEvents()
                ' Keep all printer printer types.

                Select Case cur_Frm_Print.v_Selected_Index

                    Case 1

                        ' STAMPA NA POS
                        StartOption_PRINT_POS()

                    Case 2

                        ' STAMPA NA A4
                        StartOption_PRINT_A4()

                    Case 3

                        ' CREATE PDF FILE
                        StartOption_CREATE_PDF()

                    Case 4

                        ' CREATE EXCEL 
                        StartOption_CREATE_EXCEL()

                    Case 5

                        ' SEND EMAIL
                        StartOption_EMAIL_SEND()

                End Select

            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("478650025" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sends RetObj_ForPrint to the POS print form, using the configured POS printer and the
    ''' article-image print index.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try

            Dim cur_FRM_PRINT As frm_Pub_PRINT_POS
            cur_FRM_PRINT = New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            cur_FRM_PRINT.SetPrintObjectAndIndex(RetObj_ForPrint, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA_IMAGE_INFO)
            cur_FRM_PRINT.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650026" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the A4 preview with RetObj_ForPrint and the same print index that the POS, PDF and
    ''' e-mail outputs use.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try

            ' PREVIEW REPORT.
            Dim cur_FRM_PRINT_A4 As frm_Pub_PRINT_A4
            cur_FRM_PRINT_A4 = New frm_Pub_PRINT_A4
            cur_FRM_PRINT_A4.StartPrint_A4_SetData(RetObj_ForPrint, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA_IMAGE_INFO)
            cur_FRM_PRINT_A4.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("478650027" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a base file name from v_PoslProstor and v_NapUredaj of varConfig_FISKALIZACIJA, each
    ''' trimmed, joined by an underscore and followed by a space and the report title. Example: " P1
    ''' " and "K2" give "P1_K2 " followed by the title. Unlike the POS and A4 paths, a failure here
    ''' is also shown to the user with the exception message.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()
        Try

            Dim filename_PDF_doc As String
            ' Stvara ime fajla bez ekstenzije.
            filename_PDF_doc = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim() & " " & str_Report_Title_LISTA_ARTIKALA_IMAGE_INFO

            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA_IMAGE_INFO, filename_PDF_doc, RetObj_ForPrint)

        Catch ex As Exception
            Dim cur_Frm_msg As frm_Pub_MESSAGEBOX
            cur_Frm_msg = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            cur_Frm_msg.ShowDialog()
            mod_log_ErrorFileWrite("478650028" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the Excel grid to the print list, which runs its InitializeLayout and so sets its
    ''' columns, then hands the grid to the Excel helper with the same base file name the PDF path
    ''' builds. On failure, the cursor is reset and the form repainted before the error message is
    ''' shown.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()
        Try

            Dim filename_PDF_doc As String
            ' Stvara ime fajla bez ekstenzije.
            filename_PDF_doc = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim() & " " & str_Report_Title_LISTA_ARTIKALA_IMAGE_INFO

            ' KREIRAM NOV GRID ZA IZVOZ U EXCEL.
            UltraGrid_Main_For_Excel.DataSource = RetObj_ForPrint.Lista_DView
            mod_print_excel_CREATE_EXCEL(2, filename_PDF_doc, RetObj_ForPrint, UltraGrid_Main_For_Excel)

        Catch ex As Exception

            ' Dismiss wait cursor.
            Me.Cursor = Cursors.Default
            Me.Refresh()
            Application.DoEvents()

            Dim currFrmMsg As frm_Pub_MESSAGEBOX
            currFrmMsg = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            currFrmMsg.ShowDialog()
            mod_log_ErrorFileWrite("478650029" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same base file name as the PDF and Excel paths and passes it, with
    ''' RetObj_ForPrint, to the e-mail helper. Errors are both shown to the user and logged.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try

            Dim filename_PDF_doc As String
            ' Stvara ime fajla bez ekstenzije.
            filename_PDF_doc = varConfig_FISKALIZACIJA.v_PoslProstor.Trim() & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim() & " " & str_Report_Title_LISTA_ARTIKALA_IMAGE_INFO

            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA_IMAGE_INFO, filename_PDF_doc, RetObj_ForPrint)

        Catch ex As Exception
            Dim cur_Frm_msg As frm_Pub_MESSAGEBOX
            cur_Frm_msg = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            cur_Frm_msg.ShowDialog()
            mod_log_ErrorFileWrite("478650030" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
