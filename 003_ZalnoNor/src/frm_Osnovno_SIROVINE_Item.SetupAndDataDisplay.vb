' Part of a dialog for viewing, editing or creating one raw-material record. A caller passes a
' record and a mode to DisplayData. DisplayData stores the mode, switches the controls to a
' read-only or edit view, and fills paired text boxes and labels; with no record it resets them
' and applies defaults. The Load handler then uses the stored mode for the caption, hint text and
' initial focus, so DisplayData must run before the form is shown. Helpers clear a group that
' belongs to another category and preselect a tax group from configuration, and each method logs
' failures with a numeric code.
Imports System.Windows.Forms

Partial Public Class frm_Osnovno_SIROVINE_Item
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Holds the record last passed to DisplayData; when DisplayData gets Nothing it keeps the
    ''' empty item created here.
    ''' </summary>
    Public varCurrentSirovina As New cls_osn_SIROVINA_Item


    '###############################################################################################
    ' Form Items and variables
    '###############################################################################################

#Region "Form Init"
    ' ############################################################################################
    '   Form INIT
    ' ############################################################################################


    Public Sub New()
        ' This call is required by the designer.
        Try


            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.Display_GUI()
        Catch ex As Exception

            ' A failure in setup or Display_GUI is only logged with its code, so the form still
            ' gets constructed, possibly with incomplete setup.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77333000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_admin_sirovine_details_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.SetAllStaticStrings()

            ' The mode here is whatever DisplayData stored. In read-only mode focus goes to the
            ' name label, since input is not expected; edit and new modes put the caret in the
            ' name text box.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY : lbl_naziv.Select() : lbl_naziv.Focus()
                Case Enum_DialogMode.VIEW_EDIT : txt_naziv.Select() : txt_naziv.Focus()
                Case Enum_DialogMode.VIEW_NEW : txt_naziv.Select() : txt_naziv.Focus()
            End Select
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77333001" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Form Functions"
    ' ############################################################################################
    '   Form Functions
    ' ############################################################################################

    Private Sub frm_admin_sirovine_details_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a modal form closes it and returns Cancel to the caller.
                Me.DialogResult = DialogResult.Cancel
            ElseIf e.KeyCode = Keys.F10 Then
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.F9 Then
                ' F9 acts as the OK button only when editing is allowed, calling the click handler
                ' directly with no sender or event arguments.
                If enum_FormMode <> Enum_DialogMode.VIEW_READONLY Then
                    UltraButton_OK_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77333003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try

            Me.lbl_Stat1.Text = str_PT_GRUPA_SIROVINE
            Me.lbl_Stat2.Text = str_PT_NAZIV_SIROVINE
            Me.lbl_Stat3.Text = str_PT_KATEGORIJA
            Me.lbl_Stat4.Text = str_PT_JMJ
            Me.lbl_Stat6.Text = str_PT_MIN_KOLICINA_NA_SKLADISTU
            Me.lbl_Stat7.Text = str_PT_POVRATNA_NAKNADA_PO_JMJ
            Me.lbl_Stat8.Text = str_PT_DOZVOLJENI_OTPIS_PERCENT
            Me.lbl_Stat9.Text = str_PT_SIROVINA_AKTIVNA
            Me.lbl_Stat10.Text = str_PT_SIFRA_SIROVINE
            Me.lbl_Stat11.Text = str_PT_PDV_GRUPA
            Me.lbl_Stat12.Text = mod_LANGUAGE_NEW.str_PT_TIP_SIROVINE

            Me.UltraButton_aktivan_DA.Text = str_Btn_DA
            Me.UltraButton_aktivan_NE.Text = str_Btn_NE

            ' Caption and bottom hint depend on the mode, and the first hint label is emptied in
            ' every mode.
            Select Case enum_FormMode
                Case Enum_DialogMode.VIEW_READONLY
                    Me.Text = str_frmSirovineDetails_Caption_View
                    Me.lab_F_options1.Text = ""
                    Me.lab_F_options2.Text = str_frmSirovineDetails_F_options_ReadOnly

                Case Enum_DialogMode.VIEW_EDIT
                    Me.Text = str_frmSirovineDetails_Caption_Edit
                    Me.lab_F_options1.Text = ""
                    Me.lab_F_options2.Text = str_frmSirovineDetails_F_options_Default

                Case Enum_DialogMode.VIEW_NEW
                    Me.Text = str_frmSirovineDetails_Caption_New
                    Me.lab_F_options1.Text = ""
                    Me.lab_F_options2.Text = str_frmSirovineDetails_F_options_Default

            End Select

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77333004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub DisplayData(ByVal in_data As cls_osn_SIROVINA_Item, ByVal ViewInfo As mod_CONSTANTS.Enum_DialogMode)
        Try
            ' The mode is stored first because both the view switch below and the later Load
            ' handler depend on it; VIEW_NEW takes the edit view.
            enum_FormMode = ViewInfo
            If enum_FormMode = Enum_DialogMode.VIEW_READONLY Then
                SetView_READONLY()
            Else
                SetView_EDIT()
            End If


            ' Nothing means a blank record: all fields are cleared, a default category is set and
            ' the unit comes from configuration.
            If in_data Is Nothing Then
                ResetAllTextBoxesAndlabels()

                SetDefault_KATEGRIJA_SIROVINA()
                Me.txt_JMJ.Text = varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_JMJ_AUTO

                If enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                    Check_All_Taxes_BasedOn_Category()
                End If

            Else
                varCurrentSirovina = in_data

                ' Every value is written to both a text box used by the edit view and a label used
                ' by the read-only view, and the two must be kept in step.
                Me.txt_sifra.Text = in_data.Sifra
                Me.lbl_sifra.Text = in_data.Sifra

                Me.txt_naziv.Text = in_data.Naziv
                Me.lbl_naziv.Text = in_data.Naziv

                Me.txt_JMJ.Text = in_data.JMJ
                Me.lbl_JMJ.Text = in_data.JMJ

                Me.lbl_Type_index.Text = in_data.Tip_Index
                Me.txt_Type.Text = in_data.Tip_Naziv
                Me.lbl_Type.Text = in_data.Tip_Naziv

                ' -1 marks an unset lookup, so the name and the hidden ID and rate labels are all
                ' blanked; code that reads lbl_PDV_ID later then sees an empty string.
                If in_data.GrupaPDV_ID = -1 Then
                    Me.lbl_PDV.Text = ""
                    Me.txt_PDV.Text = ""
                    Me.lbl_PDV_ID.Text = ""
                    Me.lbl_PDV_Postotak.Text = ""

                Else
                    Me.lbl_PDV.Text = in_data.GrupaPDV_Naziv
                    Me.txt_PDV.Text = in_data.GrupaPDV_Naziv
                    Me.lbl_PDV_ID.Text = in_data.GrupaPDV_ID
                    Me.lbl_PDV_Postotak.Text = in_data.GrupaPDV_Postotak

                End If

                If in_data.Kategorija_ID = -1 Then
                    Me.lbl_PHO.Text = ""
                    Me.txt_PHO.Text = ""
                    Me.lbl_PHO_ID.Text = ""
                Else
                    Me.lbl_PHO.Text = in_data.Kategorija_Naziv
                    Me.txt_PHO.Text = in_data.Kategorija_Naziv
                    Me.lbl_PHO_ID.Text = in_data.Kategorija_ID
                End If

                If in_data.GrupaSir_ID = -1 Then
                    Me.txt_group.Text = ""
                    Me.lbl_group.Text = ""
                    Me.lbl_group_ID.Text = ""
                Else
                    Me.txt_group.Text = in_data.GrupaSir_Naziv
                    Me.lbl_group.Text = in_data.GrupaSir_Naziv
                    Me.lbl_group_ID.Text = in_data.GrupaSir_ID
                End If


                If in_data.MinKolicina = -1 Then
                    Me.txt_minKolicina.Text = ""
                    Me.lbl_minKolicina.Text = ""
                Else
                    ' The format forces three decimals and groups thousands, e.g. 1234.5 shows as
                    ' 1,234.500 and 0.25 as 0.250; separators follow the current culture.
                    Me.txt_minKolicina.Text = in_data.MinKolicina.ToString("####,##0.000")
                    Me.lbl_minKolicina.Text = in_data.MinKolicina.ToString("####,##0.000")
                End If

                If in_data.PovratnaNaknada = -1 Then
                    Me.txt_povratna_naknada.Text = ""
                    Me.lbl_povratna_naknada.Text = ""
                Else
                    Me.lbl_povratna_naknada.Text = in_data.PovratnaNaknada.ToString("####,##0.00")
                    Me.txt_povratna_naknada.Text = in_data.PovratnaNaknada.ToString("####,##0.00")
                End If

                ' Kalo has no -1 check, so it is always shown as a number with two decimals.
                Me.lbl_dozvoljen_otpis.Text = in_data.Kalo.ToString("####,##0.00")
                Me.txt_dozvoljen_otpis.Text = in_data.Kalo.ToString("####,##0.00")

                ' The text box gets the short D/N code and the label gets the full DA/NE word.
                If in_data.Aktivan = True Then
                    Me.txt_aktivan.Text = str_D
                    Me.lbl_aktivan.Text = str_DA
                Else
                    Me.txt_aktivan.Text = str_N
                    Me.lbl_aktivan.Text = str_NE
                End If

                ' For a new record built from existing data, the configured tax group replaces the
                ' one just displayed, if a match is found.
                If enum_FormMode = Enum_DialogMode.VIEW_NEW Then
                    Check_All_Taxes_BasedOn_Category()
                End If


            End If


        Catch ex As Exception

            ' Unlike the other methods, a failure here is shown to the user in an error box before
            ' it is logged.
            Dim ERR_string As String = "Code Error 90454" & vbNewLine

            ERR_string += mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim Frm_msg As New frm_Pub_MESSAGEBOX(ERR_string, Enum_MessageBox.MSG_ERROR)
            Frm_msg.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)


        End Try

    End Sub

    Public Sub ResetAllTextBoxesAndlabels()
        Try
            ' Assigning Nothing to a Double gives 0, so the numeric fields show 0.000 or 0.00
            ' rather than staying blank.
            Dim Zero_double As Double = Nothing

            Me.txt_sifra.Text = ""
            Me.lbl_sifra.Text = ""

            Me.txt_group.Text = ""
            Me.lbl_group.Text = ""
            Me.lbl_group_ID.Text = ""

            Me.txt_naziv.Text = ""
            Me.lbl_naziv.Text = ""

            Me.lbl_PDV.Text = ""
            Me.txt_PDV.Text = ""
            Me.lbl_Type_index.Text = ""
            Me.lbl_Type.Text = ""
            Me.txt_Type.Text = ""
            Me.lbl_PDV_ID.Text = ""
            Me.lbl_PDV_Postotak.Text = ""

            Me.lbl_PHO.Text = ""
            Me.txt_PHO.Text = ""
            Me.lbl_PHO_ID.Text = ""

            Me.txt_JMJ.Text = ""
            Me.lbl_JMJ.Text = ""

            ' A reset record defaults to active.
            Me.lbl_aktivan.Text = str_DA
            Me.txt_aktivan.Text = str_D

            Me.txt_minKolicina.Text = Zero_double.ToString("####,##0.000")
            Me.lbl_minKolicina.Text = Zero_double.ToString("####,##0.000")

            Me.lbl_povratna_naknada.Text = Zero_double.ToString("####,##0.00")
            Me.txt_povratna_naknada.Text = Zero_double.ToString("####,##0.00")

            Me.lbl_dozvoljen_otpis.Text = Zero_double.ToString("####,##0.00")
            Me.txt_dozvoljen_otpis.Text = Zero_double.ToString("####,##0.00")


        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77333005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the chosen group when that group is tied to a category other than the one in
    ''' lbl_PHO_ID; groups with no category (-1) are always kept.
    ''' </summary>
    Public Sub Check_SirovinaGroup_ByCategory()
        Try

            Dim int_Kategorija_ID As Integer = mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(Me.lbl_PHO_ID.Text.Trim)

            Dim check_current_group = mod_CONVERT_DATA.mod_convert_data_STRING_To_INTEGER(Me.lbl_group_ID.Text.Trim)
            ' If the group ID converts to -1, no group is selected and there is nothing to check.
            If check_current_group = -1 Then Exit Sub

            Dim row_SIROVINA_ID As Integer
            Dim row_KATEGORIJA_ID As Integer
            Dim ii As Integer

            Dim ROW_Count As Integer = GRUPE_SIROVINA_list.Lista_DView.Count - 1

            ' Example: if group 5 has category 2 and the form shows category 3, the group fields
            ' are cleared; if the form shows category 2, they stay. The loop does not stop at the
            ' match.
            For ii = 0 To ROW_Count
                row_SIROVINA_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_SIROVINA_list.Lista_DView(ii).Item("gs_id_pk"))
                row_KATEGORIJA_ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_SIROVINA_list.Lista_DView(ii).Item("gs_sysk_id_fk"))

                If check_current_group = row_SIROVINA_ID Then
                    If row_KATEGORIJA_ID = -1 Then
                    ElseIf row_KATEGORIJA_ID <> int_Kategorija_ID Then
                        Me.lbl_group.Text = ""
                        Me.txt_group.Text = ""
                        Me.lbl_group_ID.Text = ""
                    End If

                End If
            Next

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4005560045" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Preselects a tax group by matching the configured value against each group's rate. The
    ''' category shown on the form is not used.
    ''' </summary>
    Public Sub Check_All_Taxes_BasedOn_Category()
        Try

            ' Tax groups are read from the database once and cached in the shared table for later
            ' calls.
            If GRUPE_PDV_dtable Is Nothing Then
                GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA
            End If

            Dim int_id As Integer = -1
            Dim str_naziv As String = ""
            Dim int_postotak As Double = 0.0

            ' Check tax, if not set
            If varConfig_AUTOPOREZ.Insert_Sirovina_PDV <> -1 Then

                Dim ii As Integer
                Dim int_id_fromList As Integer

                ' This loop runs only when the configured value is not -1. Example: with a
                ' configured value of 25, the first row whose gpdv_postotak converts to 25
                ' supplies the name, ID and rate.
                For ii = 0 To GRUPE_PDV_dtable.Rows.Count - 1
                    int_id_fromList = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_PDV_dtable.Rows(ii).Item("gpdv_postotak"))

                    If int_id_fromList = varConfig_AUTOPOREZ.Insert_Sirovina_PDV Then
                        str_naziv = mod_convert_data_DB_To_APP_Get_TEXT(GRUPE_PDV_dtable.Rows(ii).Item("gpdv_name"))
                        int_id = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_PDV_dtable.Rows(ii).Item("gpdv_id_pk"))
                        int_postotak = mod_convert_data_DB_To_APP_Get_INTEGER(GRUPE_PDV_dtable.Rows(ii).Item("gpdv_postotak"))
                        Exit For
                    End If
                Next
            End If

            ' If the configured value is -1 or no row matched, the tax fields keep whatever they
            ' held before.
            If int_id <> -1 Then
                ' found corresponding tax
                lbl_PDV.Text = str_naziv
                txt_PDV.Text = str_naziv
                lbl_PDV_Postotak.Text = int_postotak
                lbl_PDV_ID.Text = int_id
            End If

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("77333126" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
