''' <summary>
''' A dialog for editing the font (name, size, bold) used for each article-matrix layout of one
''' touch-screen view, either the standard or the extended set. The constructor fixes which view is
''' being edited, and the caller then fills the grid by calling the matching
''' InitCurrentConfig_View_* method, which turns each settings property into a DataTable row keyed
''' by a fixed Index (5000–5015 standard, 5500–5512 extended). The user edits rows through a
''' FontDialog opened by Enter or the change button, which marks the form dirty. On closing, a dirty
''' form rebuilds a fresh settings object by looking each Index up in the grid, stores it in the
''' matching global config variable and serializes it to the application directory. The Index
''' numbers in the Init and GetNew methods must stay paired, and the Init method called must match
''' the view passed to the constructor.
''' </summary>
Public Class frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_Fonts
    ''' <summary>
    ''' Set only by InitCurrentConfig_View_STANDARD and only read there to seed the grid rows.
    ''' Saving builds a new object from the grid and never writes back into this one.
    ''' </summary>
    Public Var_CurrentObj_View_1 As cls_settings_touch_grupe_artikli_fonts_standard                         ' OVO CE BITI JEDANA VIEW NA KOJI JE KORISNIK POSTAVIO PRIKAZ
    ''' <summary>
    ''' Set only by InitCurrentConfig_View_PROSIRENA. Like the standard object, it is a source for
    ''' the grid and is not updated when the user saves.
    ''' </summary>
    Public Var_CurrentObj_View_2 As cls_settings_touch_grupe_artikli_fonts_prosirena                        ' OVO CE BITI DRUGA VIEW KOJI JE KORISNIK POSTAVIO
    ''' <summary>
    ''' Fixed in the constructor. It chooses the caption text in SetAllStaticStrings and decides
    ''' which settings object and file SaveNewConfigParams writes.
    ''' </summary>
    Private Cur_ViewIndex_Enum As Enum_TouchArtikliFont                                                     ' DA LI JE TRENUTNI VIEW NA STANDARDNI ILI PROSIRENI
    ''' <summary>
    ''' Becomes True once the user confirms a font in StartOption_IZMJENA and is never cleared here.
    ''' It is the only thing that makes FormClosing save.
    ''' </summary>
    Private IsFormDirty As Boolean

    ''' <summary>
    ''' The view index must be set before SetAllStaticStrings runs, because that method picks the
    ''' caption from it. The grid stays empty until the caller runs one of the Init methods.
    ''' </summary>
    Public Sub New(ByVal ViewIndex As Enum_TouchArtikliFont)
        MyBase.New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Cur_ViewIndex_Enum = ViewIndex

            ' Applies the skin colours and sets control visibility for the PC or touch program
            ' type before any text is assigned.
            Call Display_GUI()
            ' Runs after Display_GUI so that labels already styled by the skin helpers receive
            ' their text.
            Call SetAllStaticStrings()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every way of closing the form passes through here, including Escape and the Cancel button,
    ''' which only set DialogResult. Fonts that were already changed are therefore saved even when
    ''' the user cancels.
    ''' </summary>
    Private Sub frm_Service_Pod_TouchGroup_Artikli_Fonts_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' With no confirmed font change nothing is written, so just opening and closing the
            ' dialog leaves the config file untouched.
            If IsFormDirty = True Then
                Call SaveNewConfigParams()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673001" & vbNewLine & ex.ToString)
            ' SaveNewConfigParams catches its own exceptions, so this box mainly appears if
            ' something fails outside that call. It shows the full exception text, not only the
            ' message.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard path used mainly in the PC layout, where the touch buttons are hidden and
    ''' lbl_F_options lists the keys instead.
    ''' </summary>
    Private Sub frm_Service_Pod_TouchGroup_Artikli_Fonts_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Enter does the same as the change button: it opens the font dialog for the
                    ' active row.
                    Call StartOption_IZMJENA()
                Case System.Windows.Forms.Keys.F10
                    ' F10 and F11 open shared calculator and calendar forms modally. They do not
                    ' touch the grid or the dirty flag.
                    memFrm_Calculator.ShowDialog()
                    Exit Sub
                Case System.Windows.Forms.Keys.F11
                    memFrm_Calendar.ShowDialog()

                Case System.Windows.Forms.Keys.Escape
                    ' Setting DialogResult on a modal form closes it, which raises FormClosing and
                    ' saves any pending changes.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Exit Sub
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the captions and labels from the shared string variables. Only the headline and window
    ''' title depend on the view. If the enum holds neither value, both keep their designer text.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            ' The window title and the headline label get the same text, so the user can see which
            ' view's fonts are being edited.
            Select Case Cur_ViewIndex_Enum
                Case Enum_TouchArtikliFont.VIEW_STANDARD
                    Me.Text = frm_PodesavanjeTouchFonts_Lbl_Main_View_Standard
                    lbl_main.Text = frm_PodesavanjeTouchFonts_Lbl_Main_View_Standard
                Case Enum_TouchArtikliFont.VIEW_PROSIRENA
                    Me.Text = frm_PodesavanjeTouchFonts_Lbl_Main_View_Prosirena
                    lbl_main.Text = frm_PodesavanjeTouchFonts_Lbl_Main_View_Prosirena
            End Select

            ' The description, the F-key hint and the button text are the same for both views.
            lbl_description.Text = frm_PodesavanjeTouchFonts_Lbl_Description
            lbl_F_options.Text = frm_PodesavanjeTouchFonts_Foption

            UltraButton_Izmjena.Text = str_Btn_IZMJENA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh DataTable with one row for each of the 16 standard-view matrix layouts and
    ''' binds the grid to it. This replaces any earlier data source. Index values 5000–5015 are the
    ''' keys that GetNew_Config_View_STANDARD uses later to read the values back, so the two lists
    ''' must change together.
    ''' </summary>
    Public Sub InitCurrentConfig_View_STANDARD(ByVal inObj As cls_settings_touch_grupe_artikli_fonts_standard)
        Try
            ' Kept only as the source of the initial values. A Nothing argument makes the first
            ' property access throw, which is logged and leaves the grid unbound.
            Var_CurrentObj_View_1 = inObj

            ' The column order here must match the argument order in Insert_Grid_Row's Rows.Add
            ' call, because values are placed by position, not by name.
            Dim table As New DataTable
            table.Columns.Add("Index", System.Type.GetType("System.Int32"))
            table.Columns.Add("OptionName", System.Type.GetType("System.String"))

            table.Columns.Add("FontName", System.Type.GetType("System.String"))
            table.Columns.Add("FontSize", System.Type.GetType("System.Int32"))
            table.Columns.Add("FontBold", System.Type.GetType("System.Boolean"))
            ' FontString holds the localized yes/no text shown to the user, while FontBold keeps
            ' the real Boolean that is read back on save.
            table.Columns.Add("FontString", System.Type.GetType("System.String"))

            ' Each call maps one matrix layout to one row. For example, Index 5000 carries the
            ' 04_X_02 caption together with that layout's font name, size and bold flag.
            Call Insert_Grid_Row(table, 5000, frm_PodesavanjeTouchFonts_Option_04_X_02, Var_CurrentObj_View_1.Articlematrix_04_X_02_FontName, Var_CurrentObj_View_1.Articlematrix_04_X_02_FontSize, Var_CurrentObj_View_1.Articlematrix_04_X_02_FontBold)
            Call Insert_Grid_Row(table, 5001, frm_PodesavanjeTouchFonts_Option_04_X_03, Var_CurrentObj_View_1.Articlematrix_04_X_03_FontName, Var_CurrentObj_View_1.Articlematrix_04_X_03_FontSize, Var_CurrentObj_View_1.Articlematrix_04_X_03_FontBold)
            Call Insert_Grid_Row(table, 5002, frm_PodesavanjeTouchFonts_Option_05_X_03, Var_CurrentObj_View_1.Articlematrix_05_X_03_FontName, Var_CurrentObj_View_1.Articlematrix_05_X_03_FontSize, Var_CurrentObj_View_1.Articlematrix_05_X_03_FontBold)
            Call Insert_Grid_Row(table, 5003, frm_PodesavanjeTouchFonts_Option_06_X_03, Var_CurrentObj_View_1.Articlematrix_06_X_03_FontName, Var_CurrentObj_View_1.Articlematrix_06_X_03_FontSize, Var_CurrentObj_View_1.Articlematrix_06_X_03_FontBold)
            Call Insert_Grid_Row(table, 5004, frm_PodesavanjeTouchFonts_Option_07_X_03, Var_CurrentObj_View_1.Articlematrix_07_X_03_FontName, Var_CurrentObj_View_1.Articlematrix_07_X_03_FontSize, Var_CurrentObj_View_1.Articlematrix_07_X_03_FontBold)
            Call Insert_Grid_Row(table, 5005, frm_PodesavanjeTouchFonts_Option_08_X_03, Var_CurrentObj_View_1.Articlematrix_08_X_03_FontName, Var_CurrentObj_View_1.Articlematrix_08_X_03_FontSize, Var_CurrentObj_View_1.Articlematrix_08_X_03_FontBold)
            Call Insert_Grid_Row(table, 5006, frm_PodesavanjeTouchFonts_Option_09_X_03, Var_CurrentObj_View_1.Articlematrix_09_X_03_FontName, Var_CurrentObj_View_1.Articlematrix_09_X_03_FontSize, Var_CurrentObj_View_1.Articlematrix_09_X_03_FontBold)
            Call Insert_Grid_Row(table, 5007, frm_PodesavanjeTouchFonts_Option_10_X_03, Var_CurrentObj_View_1.Articlematrix_10_X_03_FontName, Var_CurrentObj_View_1.Articlematrix_10_X_03_FontSize, Var_CurrentObj_View_1.Articlematrix_10_X_03_FontBold)

            Call Insert_Grid_Row(table, 5008, frm_PodesavanjeTouchFonts_Option_08_X_04, Var_CurrentObj_View_1.Articlematrix_08_X_04_FontName, Var_CurrentObj_View_1.Articlematrix_08_X_04_FontSize, Var_CurrentObj_View_1.Articlematrix_08_X_04_FontBold)
            Call Insert_Grid_Row(table, 5009, frm_PodesavanjeTouchFonts_Option_09_X_04, Var_CurrentObj_View_1.Articlematrix_09_X_04_FontName, Var_CurrentObj_View_1.Articlematrix_09_X_04_FontSize, Var_CurrentObj_View_1.Articlematrix_09_X_04_FontBold)
            Call Insert_Grid_Row(table, 5010, frm_PodesavanjeTouchFonts_Option_10_X_04, Var_CurrentObj_View_1.Articlematrix_10_X_04_FontName, Var_CurrentObj_View_1.Articlematrix_10_X_04_FontSize, Var_CurrentObj_View_1.Articlematrix_10_X_04_FontBold)
            Call Insert_Grid_Row(table, 5011, frm_PodesavanjeTouchFonts_Option_11_X_04, Var_CurrentObj_View_1.Articlematrix_11_X_04_FontName, Var_CurrentObj_View_1.Articlematrix_11_X_04_FontSize, Var_CurrentObj_View_1.Articlematrix_11_X_04_FontBold)
            Call Insert_Grid_Row(table, 5012, frm_PodesavanjeTouchFonts_Option_12_X_04, Var_CurrentObj_View_1.Articlematrix_12_X_04_FontName, Var_CurrentObj_View_1.Articlematrix_12_X_04_FontSize, Var_CurrentObj_View_1.Articlematrix_12_X_04_FontBold)

            Call Insert_Grid_Row(table, 5013, frm_PodesavanjeTouchFonts_Option_10_X_05, Var_CurrentObj_View_1.Articlematrix_10_X_05_FontName, Var_CurrentObj_View_1.Articlematrix_10_X_05_FontSize, Var_CurrentObj_View_1.Articlematrix_10_X_05_FontBold)
            Call Insert_Grid_Row(table, 5014, frm_PodesavanjeTouchFonts_Option_11_X_05, Var_CurrentObj_View_1.Articlematrix_11_X_05_FontName, Var_CurrentObj_View_1.Articlematrix_11_X_05_FontSize, Var_CurrentObj_View_1.Articlematrix_11_X_05_FontBold)
            Call Insert_Grid_Row(table, 5015, frm_PodesavanjeTouchFonts_Option_12_X_05, Var_CurrentObj_View_1.Articlematrix_12_X_05_FontName, Var_CurrentObj_View_1.Articlematrix_12_X_05_FontSize, Var_CurrentObj_View_1.Articlematrix_12_X_05_FontBold)

            ' Binding through DefaultView raises the grid's InitializeLayout, where the visible
            ' columns and their headers are configured.
            Me.UltraGrid_Main.DataSource = table.DefaultView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same scheme as the standard view, but with the 13 extended-view layouts keyed 5500–5512.
    ''' GetNew_Config_View_PROSIRENA must use the same keys for the same properties.
    ''' </summary>
    Public Sub InitCurrentConfig_View_PROSIRENA(ByVal inObj As cls_settings_touch_grupe_artikli_fonts_prosirena)
        Try
            ' A Nothing argument throws on the first property read below. The exception is logged
            ' and the grid stays on its previous data source.
            Var_CurrentObj_View_2 = inObj

            Dim table As New DataTable
            table.Columns.Add("Index", System.Type.GetType("System.Int32"))
            table.Columns.Add("OptionName", System.Type.GetType("System.String"))

            table.Columns.Add("FontName", System.Type.GetType("System.String"))
            table.Columns.Add("FontSize", System.Type.GetType("System.Int32"))
            table.Columns.Add("FontBold", System.Type.GetType("System.Boolean"))
            table.Columns.Add("FontString", System.Type.GetType("System.String"))

            ' The 5500 block keeps the extended keys separate from the standard 5000 block. A
            ' standard-view lookup therefore never matches an extended row, and the reverse is
            ' also true.
            Call Insert_Grid_Row(table, 5500, frm_PodesavanjeTouchFonts_Option_04_X_04, Var_CurrentObj_View_2.Articlematrix_04_X_04_FontName, Var_CurrentObj_View_2.Articlematrix_04_X_04_FontSize, Var_CurrentObj_View_2.Articlematrix_04_X_04_FontBold)
            Call Insert_Grid_Row(table, 5501, frm_PodesavanjeTouchFonts_Option_04_X_05, Var_CurrentObj_View_2.Articlematrix_04_X_05_FontName, Var_CurrentObj_View_2.Articlematrix_04_X_05_FontSize, Var_CurrentObj_View_2.Articlematrix_04_X_05_FontBold)
            Call Insert_Grid_Row(table, 5502, frm_PodesavanjeTouchFonts_Option_05_X_05, Var_CurrentObj_View_2.Articlematrix_05_X_05_FontName, Var_CurrentObj_View_2.Articlematrix_05_X_05_FontSize, Var_CurrentObj_View_2.Articlematrix_05_X_05_FontBold)
            Call Insert_Grid_Row(table, 5503, frm_PodesavanjeTouchFonts_Option_05_X_06, Var_CurrentObj_View_2.Articlematrix_05_X_06_FontName, Var_CurrentObj_View_2.Articlematrix_05_X_06_FontSize, Var_CurrentObj_View_2.Articlematrix_05_X_06_FontBold)
            Call Insert_Grid_Row(table, 5504, frm_PodesavanjeTouchFonts_Option_05_X_07, Var_CurrentObj_View_2.Articlematrix_05_X_07_FontName, Var_CurrentObj_View_2.Articlematrix_05_X_07_FontSize, Var_CurrentObj_View_2.Articlematrix_05_X_07_FontBold)

            Call Insert_Grid_Row(table, 5505, frm_PodesavanjeTouchFonts_Option_06_X_07, Var_CurrentObj_View_2.Articlematrix_06_X_07_FontName, Var_CurrentObj_View_2.Articlematrix_06_X_07_FontSize, Var_CurrentObj_View_2.Articlematrix_06_X_07_FontBold)
            Call Insert_Grid_Row(table, 5506, frm_PodesavanjeTouchFonts_Option_06_X_08, Var_CurrentObj_View_2.Articlematrix_06_X_08_FontName, Var_CurrentObj_View_2.Articlematrix_06_X_08_FontSize, Var_CurrentObj_View_2.Articlematrix_06_X_08_FontBold)
            Call Insert_Grid_Row(table, 5507, frm_PodesavanjeTouchFonts_Option_07_X_08, Var_CurrentObj_View_2.Articlematrix_07_X_08_FontName, Var_CurrentObj_View_2.Articlematrix_07_X_08_FontSize, Var_CurrentObj_View_2.Articlematrix_07_X_08_FontBold)
            Call Insert_Grid_Row(table, 5508, frm_PodesavanjeTouchFonts_Option_08_X_08, Var_CurrentObj_View_2.Articlematrix_08_X_08_FontName, Var_CurrentObj_View_2.Articlematrix_08_X_08_FontSize, Var_CurrentObj_View_2.Articlematrix_08_X_08_FontBold)

            Call Insert_Grid_Row(table, 5509, frm_PodesavanjeTouchFonts_Option_08_X_09, Var_CurrentObj_View_2.Articlematrix_08_X_09_FontName, Var_CurrentObj_View_2.Articlematrix_08_X_09_FontSize, Var_CurrentObj_View_2.Articlematrix_08_X_09_FontBold)
            Call Insert_Grid_Row(table, 5510, frm_PodesavanjeTouchFonts_Option_09_X_09, Var_CurrentObj_View_2.Articlematrix_09_X_09_FontName, Var_CurrentObj_View_2.Articlematrix_09_X_09_FontSize, Var_CurrentObj_View_2.Articlematrix_09_X_09_FontBold)
            Call Insert_Grid_Row(table, 5511, frm_PodesavanjeTouchFonts_Option_09_X_10, Var_CurrentObj_View_2.Articlematrix_09_X_10_FontName, Var_CurrentObj_View_2.Articlematrix_09_X_10_FontSize, Var_CurrentObj_View_2.Articlematrix_09_X_10_FontBold)
            Call Insert_Grid_Row(table, 5512, frm_PodesavanjeTouchFonts_Option_10_X_10, Var_CurrentObj_View_2.Articlematrix_10_X_10_FontName, Var_CurrentObj_View_2.Articlematrix_10_X_10_FontSize, Var_CurrentObj_View_2.Articlematrix_10_X_10_FontBold)

            ' Rebinding replaces whatever table the grid showed before and triggers
            ' InitializeLayout again.
            Me.UltraGrid_Main.DataSource = table.DefaultView

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new standard settings object from the current grid contents. Each property is read
    ''' by looking up its fixed Index. Only the properties listed here come from the grid; anything
    ''' else on the new object keeps what its constructor gives it, not the values from
    ''' Var_CurrentObj_View_1.
    ''' </summary>
    Public Function GetNew_Config_View_STANDARD() As cls_settings_touch_grupe_artikli_fonts_standard
        Dim OBJ_NEW As cls_settings_touch_grupe_artikli_fonts_standard
        Try
            ' A brand-new instance, so the object passed to InitCurrentConfig_View_STANDARD is
            ' left unchanged.
            OBJ_NEW = New cls_settings_touch_grupe_artikli_fonts_standard

            ' Each layout takes three lookups, and each lookup scans the grid from the first row.
            ' A missing Index gives 0, False and an empty string. For example, if the grid were
            ' bound to the extended table, every value here would fall back to those defaults.
            OBJ_NEW.Articlematrix_04_X_02_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5000)
            OBJ_NEW.Articlematrix_04_X_02_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5000)
            OBJ_NEW.Articlematrix_04_X_02_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5000)

            OBJ_NEW.Articlematrix_04_X_03_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5001)
            OBJ_NEW.Articlematrix_04_X_03_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5001)
            OBJ_NEW.Articlematrix_04_X_03_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5001)

            OBJ_NEW.Articlematrix_05_X_03_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5002)
            OBJ_NEW.Articlematrix_05_X_03_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5002)
            OBJ_NEW.Articlematrix_05_X_03_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5002)

            OBJ_NEW.Articlematrix_06_X_03_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5003)
            OBJ_NEW.Articlematrix_06_X_03_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5003)
            OBJ_NEW.Articlematrix_06_X_03_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5003)

            OBJ_NEW.Articlematrix_07_X_03_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5004)
            OBJ_NEW.Articlematrix_07_X_03_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5004)
            OBJ_NEW.Articlematrix_07_X_03_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5004)

            OBJ_NEW.Articlematrix_08_X_03_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5005)
            OBJ_NEW.Articlematrix_08_X_03_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5005)
            OBJ_NEW.Articlematrix_08_X_03_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5005)

            OBJ_NEW.Articlematrix_09_X_03_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5006)
            OBJ_NEW.Articlematrix_09_X_03_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5006)
            OBJ_NEW.Articlematrix_09_X_03_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5006)

            OBJ_NEW.Articlematrix_10_X_03_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5007)
            OBJ_NEW.Articlematrix_10_X_03_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5007)
            OBJ_NEW.Articlematrix_10_X_03_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5007)

            OBJ_NEW.Articlematrix_08_X_04_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5008)
            OBJ_NEW.Articlematrix_08_X_04_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5008)
            OBJ_NEW.Articlematrix_08_X_04_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5008)

            OBJ_NEW.Articlematrix_09_X_04_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5009)
            OBJ_NEW.Articlematrix_09_X_04_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5009)
            OBJ_NEW.Articlematrix_09_X_04_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5009)

            OBJ_NEW.Articlematrix_10_X_04_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5010)
            OBJ_NEW.Articlematrix_10_X_04_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5010)
            OBJ_NEW.Articlematrix_10_X_04_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5010)

            OBJ_NEW.Articlematrix_11_X_04_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5011)
            OBJ_NEW.Articlematrix_11_X_04_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5011)
            OBJ_NEW.Articlematrix_11_X_04_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5011)

            OBJ_NEW.Articlematrix_12_X_04_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5012)
            OBJ_NEW.Articlematrix_12_X_04_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5012)
            OBJ_NEW.Articlematrix_12_X_04_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5012)

            OBJ_NEW.Articlematrix_10_X_05_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5013)
            OBJ_NEW.Articlematrix_10_X_05_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5013)
            OBJ_NEW.Articlematrix_10_X_05_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5013)

            OBJ_NEW.Articlematrix_11_X_05_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5014)
            OBJ_NEW.Articlematrix_11_X_05_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5014)
            OBJ_NEW.Articlematrix_11_X_05_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5014)

            OBJ_NEW.Articlematrix_12_X_05_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5015)
            OBJ_NEW.Articlematrix_12_X_05_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5015)
            OBJ_NEW.Articlematrix_12_X_05_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5015)

            ' The result is assigned only after all 16 layouts have been read. Any exception skips
            ' this and reaches the Catch below.
            GetNew_Config_View_STANDARD = OBJ_NEW
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673006" & vbNewLine & ex.ToString)
            ' On any exception the caller receives Nothing instead of a partly filled object.
            GetNew_Config_View_STANDARD = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Mirror of GetNew_Config_View_STANDARD for the 13 extended layouts. Keys 5500–5512 map to the
    ''' same properties that InitCurrentConfig_View_PROSIRENA used to create the rows.
    ''' </summary>
    Public Function GetNew_Config_View_PROSIRENA() As cls_settings_touch_grupe_artikli_fonts_prosirena
        Dim OBJ_NEW As cls_settings_touch_grupe_artikli_fonts_prosirena
        Try
            OBJ_NEW = New cls_settings_touch_grupe_artikli_fonts_prosirena

            ' For example, the row with Index 5500 supplies the 04_X_04 size, bold flag and font
            ' name, even if the user has sorted the grid, because the lookup uses the Index cell
            ' and not the row position.
            OBJ_NEW.Articlematrix_04_X_04_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5500)
            OBJ_NEW.Articlematrix_04_X_04_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5500)
            OBJ_NEW.Articlematrix_04_X_04_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5500)

            OBJ_NEW.Articlematrix_04_X_05_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5501)
            OBJ_NEW.Articlematrix_04_X_05_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5501)
            OBJ_NEW.Articlematrix_04_X_05_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5501)

            OBJ_NEW.Articlematrix_05_X_05_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5502)
            OBJ_NEW.Articlematrix_05_X_05_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5502)
            OBJ_NEW.Articlematrix_05_X_05_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5502)

            OBJ_NEW.Articlematrix_05_X_06_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5503)
            OBJ_NEW.Articlematrix_05_X_06_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5503)
            OBJ_NEW.Articlematrix_05_X_06_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5503)

            OBJ_NEW.Articlematrix_05_X_07_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5504)
            OBJ_NEW.Articlematrix_05_X_07_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5504)
            OBJ_NEW.Articlematrix_05_X_07_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5504)

            OBJ_NEW.Articlematrix_06_X_07_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5505)
            OBJ_NEW.Articlematrix_06_X_07_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5505)
            OBJ_NEW.Articlematrix_06_X_07_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5505)

            OBJ_NEW.Articlematrix_06_X_08_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5506)
            OBJ_NEW.Articlematrix_06_X_08_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5506)
            OBJ_NEW.Articlematrix_06_X_08_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5506)

            OBJ_NEW.Articlematrix_07_X_08_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5507)
            OBJ_NEW.Articlematrix_07_X_08_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5507)
            OBJ_NEW.Articlematrix_07_X_08_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5507)

            OBJ_NEW.Articlematrix_08_X_08_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5508)
            OBJ_NEW.Articlematrix_08_X_08_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5508)
            OBJ_NEW.Articlematrix_08_X_08_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5508)

            OBJ_NEW.Articlematrix_08_X_09_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5509)
            OBJ_NEW.Articlematrix_08_X_09_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5509)
            OBJ_NEW.Articlematrix_08_X_09_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5509)

            OBJ_NEW.Articlematrix_09_X_09_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5510)
            OBJ_NEW.Articlematrix_09_X_09_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5510)
            OBJ_NEW.Articlematrix_09_X_09_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5510)

            OBJ_NEW.Articlematrix_09_X_10_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5511)
            OBJ_NEW.Articlematrix_09_X_10_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5511)
            OBJ_NEW.Articlematrix_09_X_10_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5511)

            OBJ_NEW.Articlematrix_10_X_10_FontSize = Get_GridValue_FONT_SIZE_By_ID(UltraGrid_Main, 5512)
            OBJ_NEW.Articlematrix_10_X_10_FontBold = Get_GridValue_FONT_BOLD_By_ID(UltraGrid_Main, 5512)
            OBJ_NEW.Articlematrix_10_X_10_FontName = Get_GridValue_FONT_NAME_By_ID(UltraGrid_Main, 5512)

            GetNew_Config_View_PROSIRENA = OBJ_NEW
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673007" & vbNewLine & ex.ToString)
            ' Logged, and Nothing is returned, as in the standard version.
            GetNew_Config_View_PROSIRENA = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Called from FormClosing when the form is dirty. It rebuilds the settings object for the
    ''' current view only, replaces the matching global config variable (so the rest of the program
    ''' sees the new fonts at once) and serializes it to its fixed file under app_directory.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            ' Only one of the two views is saved. The other global config and its file are not
            ' touched.
            Select Case Cur_ViewIndex_Enum
                Case Enum_TouchArtikliFont.VIEW_STANDARD
                    varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD = GetNew_Config_View_STANDARD()
                    ' The file path is app_directory joined with a fixed file name, so each view
                    ' always overwrites its own single file.
                    Call modFile_SaveObject_Serialized(varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD, app_directory & "\" & str_CONFIG_FILE_NAME_TouchScreenArtikliFont_View_Standard)

                Case Enum_TouchArtikliFont.VIEW_PROSIRENA
                    varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA = GetNew_Config_View_PROSIRENA()
                    Call modFile_SaveObject_Serialized(varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_PROSIRENA, app_directory & "\" & str_CONFIG_FILE_NAME_TouchScreenArtikliFont_View_Prosirena)
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673008" & vbNewLine & ex.ToString)
            ' Unlike FormClosing, this shows only the exception message to the user, while the log
            ' gets the full text.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Applies skin styling to every label, the grid and all six buttons, then switches between two
    ''' layouts. The PC layout relies on the keyboard and F-key hint. The touch layout shows
    ''' on-screen change, cancel and scroll buttons.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            ' The form colour comes from the shared skin object, so it matches the other forms.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' In the PC program type the touch buttons are hidden and the grid is docked to fill
            ' the space they would take up. Editing is then done with Enter, and closing with
            ' Escape.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Izmjena.Visible = False
                UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.lbl_F_options.Visible = True

                ' Docking is changed only in the PC branch. In the touch layout the grid keeps its
                ' designer docking.
                Me.UltraGrid_Main.Dock = DockStyle.Fill
            Else
                Me.UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                ' Touch users have buttons for every action, so the F-key hint is hidden.
                Me.lbl_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673009" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Runs after the active row changes, whether by keyboard, mouse, touch or the navigation
    ''' buttons.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Also selecting the active row makes it highlighted, so the user sees which layout
            ' the change button or Enter will edit.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when a data source is bound. It first applies the shared hide-and-lock helper to all
    ''' columns, then sets up four columns: option name, font name, font size and the yes/no bold
    ''' text, in that order. Index and FontBold are given no appearance here.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Must run before the per-column setup below, which then applies its own settings to
            ' the four displayed columns.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Two header lines are needed because the font headers are built as two lines joined
            ' by vbNewLine.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            ' The last argument orders the columns 0 to 3, so the option name comes first,
            ' followed by font name, size and bold text.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "OptionName", str_GridHeader_NAZIV_OPCIJE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "FontName", str_GridHeader_FONT + vbNewLine + str_GridHeader_NAZIV, "", 150, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "FontSize", str_GridHeader_FONT + vbNewLine + str_GridHeader_VELICINA, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            ' The bold column shows FontString, the yes/no text, rather than the Boolean FontBold
            ' cell that is read back on save.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "FontString", str_GridHeader_FONT + vbNewLine + str_GridHeader_BOLD, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3400673011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one settings row with values in the same order as the columns created in the Init
    ''' methods: Index, caption, font name, size, Boolean bold flag and its display text. For
    ''' example, (5000, caption, name, 12, True) becomes a row ending in True and str_DA.
    ''' </summary>
    Public Sub Insert_Grid_Row(ByRef inDTable As DataTable, ByVal var_Index As Int32, ByVal var_SettingsText As String, ByVal var_FontName As String, ByVal var_FontSize As Int32, ByVal var_FontBold As Boolean)
        Try
            Dim tmpBoldString As String

            ' The display text is derived here from the Boolean, so the two bold columns always
            ' start out consistent.
            If var_FontBold = True Then
                tmpBoldString = str_DA
            Else
                tmpBoldString = str_NE
            End If

            ' A failure here (for example a duplicate or wrongly typed value) is logged, and the
            ' remaining rows are still inserted by the caller.
            inDTable.Rows.Add(var_Index, var_SettingsText, var_FontName, var_FontSize, var_FontBold, tmpBoldString)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("308700312" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Scans the grid rows in order for the first row whose Index cell equals in_ID and returns its
    ''' FontBold cell converted to Boolean. If no row matches, it returns False.
    ''' </summary>
    Public Function Get_GridValue_FONT_BOLD_By_ID(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal in_ID As Int32) As Boolean
        Dim i As Int32
        Dim cnt_all As Int32 = inGrid.Rows.Count
        ' This default is the result when the grid is empty or the Index is not present.
        Dim out_Value As Boolean = False

        Dim counter As Int32

        ' A linear scan over the top-level rows. With 13 or 16 rows it is cheap, even though
        ' GetNew calls it once for each layout.
        For i = 0 To cnt_all - 1
            ' The Index cell goes through the shared DB-to-app integer converter, so the
            ' comparison is made on an Int32 however the cell stores it.
            counter = mod_convert_data_DB_To_APP_Get_INTEGER(inGrid.Rows(i).Cells("Index").Value)

            If counter = in_ID Then
                out_Value = mod_convert_data_DB_To_APP_Get_BOOLEAN(inGrid.Rows(i).Cells("FontBold").Value)
                ' Stops at the first match. Duplicate Index values would make every later
                ' duplicate invisible to the lookup.
                Exit For
            End If
        Next

        Get_GridValue_FONT_BOLD_By_ID = out_Value
    End Function

    ''' <summary>
    ''' Same scan as Get_GridValue_FONT_BOLD_By_ID, but it returns the FontName cell as text. If no
    ''' row matches, the result is an empty string.
    ''' </summary>
    Public Function Get_GridValue_FONT_NAME_By_ID(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal in_ID As Int32) As String
        Dim i As Int32
        Dim cnt_all As Int32 = inGrid.Rows.Count
        ' Empty string when no row has the requested Index.
        Dim out_Value As String = ""

        Dim counter As Int32

        For i = 0 To cnt_all - 1
            counter = mod_convert_data_DB_To_APP_Get_INTEGER(inGrid.Rows(i).Cells("Index").Value)

            If counter = in_ID Then
                out_Value = mod_convert_data_DB_To_APP_Get_TEXT(inGrid.Rows(i).Cells("FontName").Value)
                Exit For
            End If
        Next

        Get_GridValue_FONT_NAME_By_ID = out_Value
    End Function

    ''' <summary>
    ''' Same scan, returning the FontSize cell as an integer. If no row matches, the result is 0.
    ''' </summary>
    Public Function Get_GridValue_FONT_SIZE_By_ID(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal in_ID As Int32) As Int32
        Dim i As Int32
        Dim cnt_all As Int32 = inGrid.Rows.Count
        ' Zero when the Index is absent or the grid has no rows.
        Dim out_Value As Int32 = 0

        Dim counter As Int32

        For i = 0 To cnt_all - 1
            counter = mod_convert_data_DB_To_APP_Get_INTEGER(inGrid.Rows(i).Cells("Index").Value)

            If counter = in_ID Then
                out_Value = mod_convert_data_DB_To_APP_Get_INTEGER(inGrid.Rows(i).Cells("FontSize").Value)
                Exit For
            End If
        Next

        Get_GridValue_FONT_SIZE_By_ID = out_Value
    End Function

    ''' <summary>
    ''' One handler serves all four scroll buttons. The shared helper decides the direction from the
    ''' button's Name, so renaming these controls in the designer changes what the buttons do.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim var_sender As Infragistics.Win.Misc.UltraButton
            var_sender = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The grid is passed so the helper can move the active row. That also raises
            ' AfterRowActivate, which highlights the row.
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, var_sender.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("308700313" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shared click handler for the change and cancel buttons. It dispatches on the control Name
    ''' string, so the names below must match the designer names exactly.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try
            Dim var_sender As Infragistics.Win.Misc.UltraButton
            var_sender = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case var_sender.Name
                ' Same action as the Enter key.
                Case "UltraButton_Izmjena"
                    Call StartOption_IZMJENA()

                Case "UltraButton_Cancel"
                    ' Closes the modal form through FormClosing, which still saves any fonts
                    ' already changed.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("308700314" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a standard FontDialog for the active row. On OK it writes the chosen name, size and
    ''' bold state into that row's cells and marks the form dirty. With no active row, nothing
    ''' happens.
    ''' </summary>
    Public Sub StartOption_IZMJENA()
        Try
            ' Without an active row there is no cell to write into, so the dialog is not opened at
            ' all.
            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then
                With Me.UltraGrid_Main.ActiveRow
                    ' Using disposes the dialog, and the font it creates, once the values have
                    ' been copied into the cells.
                    Using MyDialog As FontDialog = New FontDialog()

                        ' Cancelling the dialog leaves the row and the dirty flag unchanged.
                        If (MyDialog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                            .Cells("FontName").Value = MyDialog.Font.Name
                            ' The dialog gives the size as a fractional point value, while the
                            ' FontSize column was created as Int32 in the Init methods.
                            .Cells("FontSize").Value = MyDialog.Font.Size

                            ' Both bold columns are updated together so the hidden Boolean that
                            ' gets saved and the displayed yes/no text stay in step.
                            If (MyDialog.Font.Bold = True) Then
                                .Cells("FontBold").Value = True
                                .Cells("FontString").Value = str_DA
                            Else
                                .Cells("FontBold").Value = False
                                .Cells("FontString").Value = str_NE
                            End If
                            ' From here on, closing the form in any way saves the current view's
                            ' settings.
                            IsFormDirty = True
                        End If
                    End Using
                End With
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("308700315" & vbNewLine & ex.ToString)
            ' Shows the full exception text after logging it, as FormClosing does.
            Dim frm As New frm_Pub_MESSAGEBOX(ex.ToString, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
        End Try
    End Sub


End Class
