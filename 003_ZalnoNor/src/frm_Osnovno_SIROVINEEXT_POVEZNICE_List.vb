' Shows a two-level, read-only grid of records in a form. Band 0 rows are parent records and band
' 1 rows are the child records linked to them. F5, F6, F8, Enter and Escape, or the matching
' on-screen buttons, lead to four StartOption routines. Three of them open
' frm_Osnovno_SIROVINEEXT_Item as a modal dialog in new, edit or read-only mode, and the fourth
' deletes a child record after asking the user to confirm. After a successful new or edit, the
' whole list is fetched again from the database and rebound through SetData, which raises
' InitializeLayout to redo the columns, and the affected child row is selected again.
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Osnovno_SIROVINEEXT_POVEZNICE_List

    ''' <summary>
    ''' Holds the list object last passed to SetData; its Sirovine_DSet is what the grid is bound
    ''' to. Inside StartOption_IZMJENA, StartOption_DETALJI and StartOption_BRISI a local variable
    ''' named CurObj hides this field, so the name there means the single child item, not this list.
    ''' </summary>
    Public CurObj As cls_osn_SIROVINAEXT_List


    ''' <summary>
    ''' Styling runs before the texts are set, and the border style is chosen last from
    ''' configuration. Any exception is logged and swallowed, so the form is still created, possibly
    ''' with only part of its styling applied.
    ''' </summary>
    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()

            'Ovo se koristi na PC-u za testiranje kada se koristi 2-gi monitor.
            'Posto nemamo FullScreen prikaz postojaće problem sa modal form-om koji koristi cijeli ekran
            If mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = FormBorderStyle.None
            End If

        Catch ex As Exception
            ' Each method logs under its own numeric prefix followed by the full exception text,
            ' so a log entry shows which method failed.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630800" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Painting is suspended around the grid action so the grid redraws once, at EndUpdate.
    ''' DoEvents lets pending window messages run first. The integer 32 is cast to UltraGridAction
    ''' and run against the grid as is.
    ''' </summary>
    Private Sub frm_Osnovno_Sirovine_Ext_Sirovine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            UltraGrid_Main.BeginUpdate()
            System.Windows.Forms.Application.DoEvents()
            UltraGrid_Main.PerformAction(CType(32, Infragistics.Win.UltraWinGrid.UltraGridAction))
            UltraGrid_Main.EndUpdate()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630801" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps function keys to the same routines as the bottom buttons: F5 new, F6 edit, F8 delete,
    ''' Enter details, Escape close. Any other key is ignored.
    ''' </summary>
    Private Sub frm_Osnovno_Sirovine_Ext_Sirovine_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.F5 Then
                Call StartOption_UNOS()
            ElseIf e.KeyCode = Keys.F6 Then
                'IZMJENA
                Call StartOption_IZMJENA()
            ElseIf e.KeyCode = Keys.F8 Then
                'BRISI
                Call StartOption_BRISI()
            ElseIf e.KeyCode = Keys.Enter Then
                'DETALJI
                Call StartOption_DETALJI()
            ElseIf e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller. The Cancel button does the same.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630802" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The window title and the headline label use the same language string. The button captions
    ''' come from mod_LANGUAGE, while the labels and function-key hints come from mod_LANGUAGE_NEW.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            Me.Text = mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_LblMain
            lbl_main.Text = mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_LblMain
            lbl_description.Text = mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_LblDescription
            UltraButton_Unos.Text = mod_LANGUAGE.str_Btn_UNOS
            UltraButton_Izmjena.Text = mod_LANGUAGE.str_Btn_IZMJENA
            UltraButton_Brisi.Text = mod_LANGUAGE.str_Btn_BRISI
            UltraButton_Detalji.Text = mod_LANGUAGE.str_Btn_DETALJI

            'Postavljanje labela sa master funkcijskim tipkama
            lab_F_options_1.Text = mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_Fopt_1
            lab_F_options_2.Text = mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_Fopt_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630803" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to the list's dataset and puts the row count in the grid caption.
    ''' UltraGrid.Rows counts only top-level rows, so children are not included. For example, 12
    ''' parent rows with 3 children each give a caption ending in " 12".
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_osn_SIROVINAEXT_List)
        Try

            CurObj = InObj
            ' Setting DataSource raises InitializeLayout, which hides, names, sizes and orders the
            ' columns again on every rebind. The dataset must yield two bands with the column
            ' names used there; otherwise that handler stops at the first missing band or column
            ' and logs the error.
            UltraGrid_Main.DataSource = CurObj.Sirovine_DSet

            'Update grid caption
            UltraGrid_Main.Text = mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_GridCaption_ItemNr & " " & UltraGrid_Main.Rows.Count

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630804" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the form skin colour and the shared label, grid and button styles, then chooses
    ''' between a keyboard layout and a touch layout based on the licensed program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            'GUI
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Unos)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisi)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Detalji)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)


            'Update default GUI form depending on program type
            If mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = mod_CONSTANTS.Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                UltraButton_Unos.Visible = False
                UltraButton_Izmjena.Visible = False
                UltraButton_Brisi.Visible = False
                UltraButton_Detalji.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                UltraButton_Unos.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_Brisi.Visible = True
                UltraButton_Detalji.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630805" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the panel height evenly among four stacked buttons with var_RazmakIzmedjuBotuna
    ''' pixels between them. The last button takes up any rounding remainder.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try


            Dim BtnNumber As Integer = 4
            Dim panelHeight As Integer = Panel_Buttons_UpDown.Height
            ' CInt rounds to the nearest integer, and halves go to the even number. Example: a
            ' height of 300 and a spacing of 5 give (300 - 15) / 4 = 71.25, which rounds to 71.
            Dim btnHeight As Integer = CInt((panelHeight - (BtnNumber - 1) * var_RazmakIzmedjuBotuna) / BtnNumber)

            'Set buttons height
            UltraButton_page_up.Height = btnHeight
            UltraButton_up.Height = btnHeight
            UltraButton_down.Height = btnHeight
            UltraButton_page_down.Height = btnHeight


            'Set buttons location
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            ' Each button's top edge is its index times (height + spacing). In the 300/71/5
            ' example the tops are 0, 76, 152 and 228.
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, btnHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * btnHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * btnHeight + 3 * var_RazmakIzmedjuBotuna)
            ' Stretches the last button to the panel's bottom edge so rounding leaves no gap. In
            ' the example its height becomes 300 - 228 = 72 instead of 71.
            UltraButton_page_down.Height = panelHeight - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630806" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the five bottom buttons side by side across the panel width, using the same spacing
    ''' value and the same rounding as the vertical panel.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try


            Dim BtnNumber As Integer = 5
            Dim PanelWidth As Integer = Panel_Bottom_Buttons.Width
            ' Example: a width of 503 and a spacing of 5 give (503 - 20) / 5 = 96.6, which rounds
            ' to 97 per button.
            Dim btnWidth As Integer = CInt((PanelWidth - (BtnNumber - 1) * var_RazmakIzmedjuBotuna) / BtnNumber)

            'Set buttons width
            UltraButton_Unos.Width = btnWidth
            UltraButton_Izmjena.Width = btnWidth
            UltraButton_Brisi.Width = btnWidth
            UltraButton_Detalji.Width = btnWidth
            UltraButton_Cancel.Width = btnWidth


            'Set buttons location
            UltraButton_Unos.Location = New Point(0, UltraButton_Unos.Location.Y)
            ' Each left edge is its index times (width + spacing). With 97 and 5 they are 0, 102,
            ' 204, 306 and 408.
            UltraButton_Izmjena.Location = New Point(btnWidth + var_RazmakIzmedjuBotuna, UltraButton_Izmjena.Location.Y)
            UltraButton_Brisi.Location = New Point(2 * btnWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_Brisi.Location.Y)
            UltraButton_Detalji.Location = New Point(3 * btnWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_Detalji.Location.Y)
            UltraButton_Cancel.Location = New Point(4 * btnWidth + 4 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' The Cancel button ends exactly at the panel edge. In the 503 example its width
            ' becomes 503 - 408 = 95, so it shrinks when rounding went up and grows when rounding
            ' went down.
            UltraButton_Cancel.Width = PanelWidth - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630807" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the selection in step with the active row, so moving with the keyboard or the
    ''' navigation buttons also moves the highlight. If no row is active the access fails and is
    ''' only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630808" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each binding. It indexes Bands(0) and Bands(1) and fixed column names directly, so a
    ''' missing band or column throws. The remaining steps, including expanding the rows, are then
    ''' skipped and the exception is logged.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try


            Dim i As Integer

            'HEADER
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).Header.Caption = mod_LANGUAGE.frmReport_KnjigaNormativa_GridCaption_ARTIKAL
            UltraGrid_Main.DisplayLayout.Bands(1).Header.Caption = mod_LANGUAGE.frmReport_KnjigaNormativa_GridCaption_SIROVINE_ZA_ARTIKAL

            'INDENTATION
            UltraGrid_Main.DisplayLayout.Bands(0).Indentation = 20
            UltraGrid_Main.DisplayLayout.Bands(1).Indentation = 50


            'COL BORDER
            UltraGrid_Main.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            ' With RowSelect, clicking any cell selects the whole row instead of entering the
            ' cell.
            UltraGrid_Main.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect

            'Main parent grid background color
            UltraGrid_Main.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor

            'Set header color
            UltraGrid_Main.DisplayLayout.CaptionAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.CaptionAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor

            'Parent
            UltraGrid_Main.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_RowBorderColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            'BAND 1 STYLE
            UltraGrid_Main.DisplayLayout.Bands(1).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_RowBorderColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_RowBorderColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            'Scrollbar background color
            UltraGrid_Main.DisplayLayout.ScrollBarLook.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor


            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            ' Parent rows use a 14-point font and child rows 11-point, so parent rows are visibly
            ' larger.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.FontData.SizeInPoints = 14
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.FontData.SizeInPoints = 11


            '************************************************* KOLONE
            Dim ColNumber_BAND0 As Integer = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            Dim ColNumber_BAND1 As Integer = UltraGrid_Main.DisplayLayout.Bands(1).Columns.Count


            'VIDLJIVOST KOLONA
            'Set all columns invisible
            For i = 0 To ColNumber_BAND0 - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(i).CellActivation = Activation.NoEdit
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next
            For i = 0 To ColNumber_BAND1 - 1
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(i).CellActivation = Activation.NoEdit
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(i).Hidden = True
            Next

            'PARENT GRID VISIBLE COLUMNS
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_povratna_naknada").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_kalo").Hidden = False

            'BAND 1
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_type_string").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_barcode_ean").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_naziv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj_paket_kol").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_grupa").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_napomena").Hidden = False


            'NAZIV PARENT KOLONA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_sifra").Header.Caption = mod_LANGUAGE.str_GridHeader_SIFRA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").Header.Caption = mod_LANGUAGE.str_GridHeader_NAZIV_SIROVINE
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Header.Caption = mod_LANGUAGE.str_GridHeader_JMJ
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Header.Caption = mod_LANGUAGE.str_GridHeader_KATEGORIJA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").Header.Caption = mod_LANGUAGE.str_GridHeader_GRUPA_SIROVINA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_povratna_naknada").Header.Caption = mod_LANGUAGE.str_GridHeader_POV_NAK
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_kalo").Header.Caption = mod_LANGUAGE.str_GridHeader_DOZ_OTPIS

            'NAZIV BAND 1 KOLONA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_type_string").Header.Caption = mod_LANGUAGE.str_GridHeader_TIP
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_sifra").Header.Caption = mod_LANGUAGE.str_GridHeader_SIFRA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_barcode_ean").Header.Caption = mod_LANGUAGE.str_GridHeader_BARKOD
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_naziv").Header.Caption = mod_LANGUAGE.str_GridHeader_NAZIV_SIROVINE
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj").Header.Caption = mod_LANGUAGE.str_GridHeader_JMJ
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj_paket_kol").Header.Caption = mod_LANGUAGE_NEW.str_GridHeader_PAKET_KOL
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_grupa").Header.Caption = mod_LANGUAGE.str_GridHeader_GRUPA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_napomena").Header.Caption = mod_LANGUAGE.str_GridHeader_NAPOMENA


            'SIRINA KOLONA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_sifra").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").Width = 320
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Width = 70
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Width = 120
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").Width = 160
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_povratna_naknada").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_kalo").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_naziv").Width = 190
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_sifra").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_barcode_ean").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj").Width = 40
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj_paket_kol").Width = 50
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_type_string").Width = 70
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_grupa").Width = 70
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_napomena").Width = 70

            'FORMAT KOLONA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_povratna_naknada").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_kalo").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj_paket_kol").Format = "N2"

            'COL TEXT ALIGNMENT CELLS
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_sifra").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_povratna_naknada").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_kalo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' In band 1 only the name column is left-aligned; all others are right-aligned.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_sifra").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_barcode_ean").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_naziv").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj_paket_kol").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_type_string").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_grupa").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_napomena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            'COL POSITION
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_sifra").Header.VisiblePosition = 0
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").Header.VisiblePosition = 1
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Header.VisiblePosition = 2
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Header.VisiblePosition = 3
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").Header.VisiblePosition = 4
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_povratna_naknada").Header.VisiblePosition = 5
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_kalo").Header.VisiblePosition = 6

            ' In band 1 the name and unit come first, even though the visibility list above starts
            ' with the type column.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_naziv").Header.VisiblePosition = 0
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj").Header.VisiblePosition = 1
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_sifra").Header.VisiblePosition = 2
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_barcode_ean").Header.VisiblePosition = 3
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj_paket_kol").Header.VisiblePosition = 4
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_type_string").Header.VisiblePosition = 5
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_grupa").Header.VisiblePosition = 6
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_napomena").Header.VisiblePosition = 7

            'COL TEXT ALIGNMENT HEADER
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_sifra").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_povratna_naknada").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_kalo").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_sifra").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_barcode_ean").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_naziv").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_jmj_paket_kol").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_grupa").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_type_string").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sxt_napomena").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            'EXPAND
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_ExpandAll(UltraGrid_Main)

            'Header placement
            UltraGrid_Main.DisplayLayout.Override.HeaderPlacement = HeaderPlacement.FixedOnTop

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630809" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All four navigation buttons share this handler. The button's Name string is passed on to
    ''' decide the direction, so renaming one of these buttons changes what is passed.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try


            Dim Btn As Infragistics.Win.Misc.UltraButton
            Btn = CType(sender, Infragistics.Win.Misc.UltraButton)

            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, Btn.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630810" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the button's Name string. A renamed button matches no Case and its click then
    ''' does nothing.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Unos.Click, UltraButton_Izmjena.Click, UltraButton_Brisi.Click, UltraButton_Detalji.Click, UltraButton_Cancel.Click
        Try


            Dim Btn As Infragistics.Win.Misc.UltraButton
            Btn = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case Btn.Name

                Case "UltraButton_Unos"
                    Call StartOption_UNOS()
                Case "UltraButton_Izmjena"
                    Call StartOption_IZMJENA()
                Case "UltraButton_Brisi"
                    Call StartOption_BRISI()
                Case "UltraButton_Detalji"
                    Call StartOption_DETALJI()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630811" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the item dialog in new mode. If a child row is active, the method climbs to its parent
    ''' row, so the new record is linked to the same parent whether the parent row or one of its
    ''' children was selected. With no active row, the dialog opens with a blank object.
    ''' </summary>
    Public Sub StartOption_UNOS()
        Try

            Dim NewObj As New cls_osn_SIROVINAEXT_Item
            Dim Artikal_row As UltraGridRow = Nothing
            'Update object using values from Active grid row.
            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                'Dohvacanje parent rowa
                Artikal_row = UltraGrid_Main.ActiveRow
                If UltraGrid_Main.ActiveRow.HasParent = True Then
                    Artikal_row = Artikal_row.ParentRow
                End If
            End If

            If Artikal_row IsNot Nothing Then
                ' The parent's ID is read as text and converted with CInt. A value that is not
                ' numeric throws here, which is logged, and the dialog is not opened.
                NewObj.Sirovina_Orig_obj.ID = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Artikal_row.Cells("si_id_pk").Value))
                NewObj.Sirovina_Orig_obj.Naziv = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(Artikal_row.Cells("si_ime").Value)
                ' The new item is marked with the first type, both as a display name and as an
                ' enum value.
                NewObj.Type_Name = mod_LANGUAGE_NEW.str_ExtSir_Type_SIROVINA
                NewObj.Type_Enum = mod_CONSTANTS.Enum_EXTERNAL_SIROVINA_TYPE.SIROVINA
            End If

            Dim ItemForm As New frm_Osnovno_SIROVINEEXT_Item()
            Call ItemForm.SetData(NewObj, mod_CONSTANTS.Enum_DialogMode.VIEW_NEW)
            ItemForm.ShowDialog()

            ' Only an OK result reloads. The list is fetched again with a new, unfiltered query
            ' object and the grid is rebound, instead of adding the row locally.
            If ItemForm.DialogResult = Windows.Forms.DialogResult.OK Then

                'Update Main Listing Grid
                Dim DSQueryObj As New cls_osn_SIROVINAEXT_Query
                ' DBase_Get_SIROVINE_EXTERNAL returns a new list object, and SetData then replaces
                ' the form's CurObj field with it.
                Dim DSObject As cls_osn_SIROVINAEXT_List = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_SIROVINE_EXTERNAL(DSQueryObj)
                Call SetData(DSObject)

                'Select previously activerow
                Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow_Band_1(UltraGrid_Main, "sxt_id_pk", CStr(ItemForm.CurObj.ID))
            End If
            ' The dialog is disposed only after its CurObj has been read.
            ItemForm.Dispose()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630812" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Edit works only on a child row. With a parent row active it shows a timed error message, and
    ''' with no active row it shows a different one.
    ''' </summary>
    Public Sub StartOption_IZMJENA()
        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If UltraGrid_Main.ActiveRow.HasParent = True Then

                    Dim ParentRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow.ParentRow
                    ' Builds the item object from the active child row's cells. This local shadows
                    ' the CurObj field.
                    Dim CurObj As cls_osn_SIROVINAEXT_Item = mod_OBJECT_FROM_ROW.mod_objects_from_row_Get_SIROVINA_EXTERNAL_From_UltraGridRow(UltraGrid_Main.ActiveRow)

                    Dim ItemForm As New frm_Osnovno_SIROVINEEXT_Item()
                    Call ItemForm.SetData(CurObj, mod_CONSTANTS.Enum_DialogMode.VIEW_EDIT)
                    ItemForm.ShowDialog()

                    If ItemForm.DialogResult = Windows.Forms.DialogResult.OK Then
                        'Update Main Listing Grid
                        Dim DSQueryObj As New cls_osn_SIROVINAEXT_Query
                        ' On OK the whole list is reloaded and rebound, so the grid shows the
                        ' edited values stored in the database.
                        Dim DSObject As cls_osn_SIROVINAEXT_List = mod_CONFIGURATION.var_DatabaseObject.DBase_Get_SIROVINE_EXTERNAL(DSQueryObj)
                        Call SetData(DSObject)

                        'Select previously activerow
                        Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SelectRow_Band_1(UltraGrid_Main, "sxt_id_pk", CStr(CurObj.ID))
                    End If
                    ItemForm.Dispose()

                Else
                    '2. Notification Message
                    Dim MsgObj As frm_Pub_MESSAGEBOX_TIMER
                    MsgObj = New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_MsgBox_Error_OrigSirovinaSelected, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    MsgObj.ShowDialog()
                End If
            Else
                '2. Notification Message
                Dim MsgObj As frm_Pub_MESSAGEBOX_TIMER
                MsgObj = New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_MsgBox_Error_NoOrigSirovinaSelected, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                MsgObj.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630813" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same row rules as edit, but the dialog opens read-only, and nothing is reloaded or
    ''' reselected afterwards.
    ''' </summary>
    Public Sub StartOption_DETALJI()
        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If UltraGrid_Main.ActiveRow.HasParent = True Then

                    Dim ParentRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow.ParentRow
                    Dim CurObj As cls_osn_SIROVINAEXT_Item = mod_OBJECT_FROM_ROW.mod_objects_from_row_Get_SIROVINA_EXTERNAL_From_UltraGridRow(UltraGrid_Main.ActiveRow)

                    Dim ItemForm As New frm_Osnovno_SIROVINEEXT_Item()
                    Call ItemForm.SetData(CurObj, mod_CONSTANTS.Enum_DialogMode.VIEW_READONLY)
                    ItemForm.ShowDialog()
                    ItemForm.Dispose()

                Else
                    '2. Notification Message
                    Dim MsgObj As frm_Pub_MESSAGEBOX_TIMER
                    MsgObj = New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_MsgBox_Error_OrigSirovinaSelected, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    MsgObj.ShowDialog()
                End If
            Else
                '2. Notification Message
                Dim MsgObj As frm_Pub_MESSAGEBOX_TIMER
                MsgObj = New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_MsgBox_Error_NoOrigSirovinaSelected, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                MsgObj.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630814" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the active child record after a confirmation dialog. Parent rows and an empty
    ''' selection are rejected with the same timed error messages used by edit and details.
    ''' </summary>
    Public Sub StartOption_BRISI()
        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If UltraGrid_Main.ActiveRow.HasParent = True Then
                    Dim ParentRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow.ParentRow
                    Dim CurObj As cls_osn_SIROVINAEXT_Item = mod_OBJECT_FROM_ROW.mod_objects_from_row_Get_SIROVINA_EXTERNAL_From_UltraGridRow(UltraGrid_Main.ActiveRow)

                    Dim MsgObj As New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_MsgBox_AskDelete, mod_CONSTANTS.Enum_MessageBox.MSG_QUESTION)
                    MsgObj.ShowDialog()
                    ' Repaints the form and processes pending messages, so the area under the
                    ' closed dialog is redrawn before the database call runs.
                    Me.Refresh()
                    Application.DoEvents()

                    If MsgObj.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' The database delete runs first. If it throws, the grid row is kept and
                        ' the catch block shows the error to the user.
                        Call mod_CONFIGURATION.var_DatabaseObject.DBase_Delete_SIROVINA_EXTERNAL(CurObj.ID)
                        ' Delete(False) removes the row from the grid without the grid's own
                        ' confirmation prompt, because the user already confirmed.
                        UltraGrid_Main.ActiveRow.Delete(False)
                        ' Focus moves to the deleted row's parent, so the selection stays within
                        ' the same group.
                        ParentRow.Selected = True
                        ParentRow.Activate()
                    End If
                Else
                    '2. Notification Message
                    Dim MsgObj As frm_Pub_MESSAGEBOX_TIMER
                    MsgObj = New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_MsgBox_Error_OrigSirovinaSelected, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                    MsgObj.ShowDialog()
                End If
            Else
                '2. Notification Message
                Dim MsgObj As frm_Pub_MESSAGEBOX_TIMER
                MsgObj = New frm_Pub_MESSAGEBOX_TIMER(mod_LANGUAGE_NEW.str_frm_SirExt_Sirovine_List_MsgBox_Error_NoOrigSirovinaSelected, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
                MsgObj.ShowDialog()
            End If

        Catch ex As Exception
            ' Unlike the other handlers, this one also shows the user a message, built from the
            ' exception text by mod_public_Get_DBase_ErrorMessage, before it writes to the log.
            Dim ErrorMessage As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MsgObj As New frm_Pub_MESSAGEBOX(ErrorMessage, mod_CONSTANTS.Enum_MessageBox.MSG_ERROR)
            MsgObj.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("519630815" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
