' Sets up the article details dialog. The constructor builds the controls, clears the inputs and
' creates the button size table. The Load handler fills the captions from language strings
' according to enum_FormMode. The KeyDown handler maps function keys to cancel, calculator,
' calendar, save and touch screen group selection. Each routine catches its own exceptions and
' logs them with a distinct numeric code rather than rethrowing. enum_FormMode must be set before
' the form loads.
Imports BluePOS.mod_LANGUAGE_NEW
Imports BluePOS.mod_CONSTANTS
Imports BluePOS.BL
Partial Public Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public and created together with the form, so it is not Nothing unless a caller assigns
    ''' Nothing to it.
    ''' </summary>
    Public varCurrentArticle As New cls_osn_ARTIKAL_Item
    Private Flag_TSgroup_Changed As Boolean = False

    Sub New()
        MyBase.New()
        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()
            'Add any initialization after the InitializeComponent() call
            Me.Display_GUI()
            ' Runs after InitializeComponent, so the controls it clears already exist.
            ResetAllTextBoxesAndLabels()

            ' Assigns a newly created table of button sizes to ARTICLE_BUTTON_SIZE_dtable each
            ' time a form is constructed.
            ARTICLE_BUTTON_SIZE_dtable = CreateSizeDataTable

        Catch ex As Exception
            ' If a step fails, the later steps are skipped, but the form object is still returned
            ' to the caller.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Osnovno_ListBig_Artikli_Details_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Done on Load rather than in the constructor, so a form mode set between construction
            ' and showing still picks the right captions.
            Call SetAllStaticStrings()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("62343442323" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_admin_articles_details_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    ' On a modal form, setting DialogResult closes the dialog and returns Cancel
                    ' to the caller.
                    Me.DialogResult = DialogResult.Cancel
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.F9
                    ' F9 does nothing in read-only mode. Otherwise it runs the OK handler with
                    ' Nothing for sender and e, so that handler must not rely on either.
                    If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                    Else
                        Me.UltraButton_OK_Click(Nothing, Nothing)
                    End If
                Case Keys.F12
                    If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                    Else
                        ' Like F9, touch screen group selection is blocked in read-only mode.
                        Call Me.StartOptions_SELECT_TOUCH_SCREEN_GROUPS()
                    End If
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            ' There is no Case Else, so any other mode leaves the title and the options label
            ' unchanged.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    Me.Text = mod_LANGUAGE.str_frmArticlesDetails_Caption_View
                    Me.lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_View
                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = mod_LANGUAGE.str_frmArticlesDetails_Caption_Edit
                    Me.lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Default
                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = mod_LANGUAGE.str_frmArticlesDetails_Caption_New
                    Me.lab_opt_F.Text = mod_LANGUAGE.str_frmArticlesDetails_F_options_Default
            End Select

            Me.lbl_stat1.Text = mod_LANGUAGE.str_PT_SIFRA
            Me.lbl_stat2.Text = mod_LANGUAGE.str_PT_JMJ
            Me.lbl_stat3.Text = mod_LANGUAGE.str_PT_NAZIV
            Me.lbl_stat4.Text = mod_LANGUAGE.str_PT_PRODAJNA_CIJENA
            Me.lbl_stat5.Text = mod_LANGUAGE.str_PT_POPUSTNA_CIJENA
            Me.lbl_stat22.Text = mod_LANGUAGE.str_PT_POPUSTNA_CIJENA_2
            Me.lbl_stat23.Text = mod_LANGUAGE.str_PT_POPUSTNA_CIJENA_3
            Me.lbl_stat24.Text = str_PT_TIP_ARTIKLA
            Me.lbl_stat25.Text = mod_KPD.str_PT_KPD_SIFRA
            Me.lbl_stat6.Text = mod_LANGUAGE.str_PT_PNP_GRUPA
            Me.lbl_stat7.Text = mod_LANGUAGE.str_PT_PDV_GRUPA
            Me.lbl_stat8.Text = mod_LANGUAGE.str_PT_LOK_ISPORUKE
            Me.lbl_stat9.Text = mod_LANGUAGE.str_PT_VRSTA_PICA
            Me.lbl_stat10.Text = mod_LANGUAGE.str_PT_GRUPA_ARTIKALA
            Me.lbl_stat11.Text = mod_LANGUAGE.str_PT_VRSTA_ARTIKLA
            Me.lbl_stat12.Text = mod_LANGUAGE.str_PT_KREIRANJE_SIROVINE_I_NORMATIVA
            Me.lbl_stat13.Text = mod_LANGUAGE.str_PT_ARTIKAL_AKTIVAN
            Me.lbl_stat14.Text = mod_LANGUAGE.str_PT_BAR_CODE
            Me.lbl_stat15.Text = mod_LANGUAGE.str_PT_OPIS_ARTIKLA
            Me.lbl_stat18.Text = mod_LANGUAGE.str_PT_BOJA_BOTUNA
            Me.lbl_stat19.Text = mod_LANGUAGE.str_PT_VELICINA_BOTUNA

            Me.lbl_stat20.Text = mod_LANGUAGE.str_PT_TOUCH_SCREEN_GRUPE

            Me.UltraButton_autoNormativ_YES.Text = mod_LANGUAGE.str_Btn_DA
            Me.UltraButton_autoNormativ_NO.Text = mod_LANGUAGE.str_Btn_NE
            Me.UltraButton_artikal_aktivan_DA.Text = mod_LANGUAGE.str_Btn_DA
            Me.UltraButton_artikal_aktivan_NE.Text = mod_LANGUAGE.str_Btn_NE

        Catch ex As Exception
            ' One failing assignment stops the rest, so the later labels keep whatever text they
            ' already had.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("623434004" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
