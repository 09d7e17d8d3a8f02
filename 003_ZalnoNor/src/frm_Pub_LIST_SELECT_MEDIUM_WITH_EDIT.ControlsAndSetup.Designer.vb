Partial Class frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
    Inherits System.Windows.Forms.Form

    Friend WithEvents lab_F_options_3 As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_IZMJENA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_BRISI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_UPIS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_DETALJI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel_Bottom As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbl_search As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Public Var_Current_DView As DataView
    Public sel_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
    Public enum_FormSelectMediumEditData As mod_CONSTANTS.Enum_SelectListMediumEdit

    Public Sub New()
        Try
            InitializeComponent()
            If Not mod_PUBLIC_VARIABLES.varConfig_ADVANCED_SEARCH Then
                lbl_stat1.Visible = False
                lbl_search.Visible = False
            End If
            lbl_search.Text = ""
            Display_GUI()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("61087000" & vbCrLf & ex.ToString())
        End Try
    End Sub

    Private Sub frm_Pub_LIST_SELECT_MEDIUM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            DisplayGridHeaderText()
            SetGridSort()
            SetAllStaticStrings()
            If enum_FormSelectMediumEditData = mod_CONSTANTS.Enum_SelectListMediumEdit.MJESTA_OTPREME Or enum_FormSelectMediumEditData = mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_ARTIKALA Or enum_FormSelectMediumEditData = mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_SIROVINA Then
                UltraButton_DETALJI.Visible = False
            End If
            Panel_Bottom_Resize()
            If mod_PUBLIC_VARIABLES.varConfig_ADVANCED_SEARCH Then
                Var_Current_DView.RowFilter = ""
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("61087001" & vbCrLf & ex.ToString())
        End Try
    End Sub

    Private Sub frm_Pub_LIST_SELECT_MEDIUM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5
                    Select Case enum_FormSelectMediumEditData
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.SIROVINE
                            StartOption_SIROVINA_UNOS()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.TVRTKE
                            StartOption_TVRTKE_UNOS()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.DOBAVLJACI
                            StartOption_DOBAVLJACI_UNOS()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.MJESTA_OTPREME
                            StartOption_MJESTA_OTPREME_UNOS()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_ARTIKALA
                            StartOption_GRUPA_ARTIKALA_UNOS()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_SIROVINA
                            StartOption_GRUPA_SIROVINA_UNOS()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.NARUCITELJI
                            StartOption_NARUCITELJI_UNOS()
                    End Select
                Case Keys.F6
                    Select Case enum_FormSelectMediumEditData
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.SIROVINE
                            StartOption_SIROVINA_IZMJENA()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.TVRTKE
                            StartOption_TVRTKE_IZMJENA()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.DOBAVLJACI
                            StartOption_DOBAVLJACI_IZMJENA()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.MJESTA_OTPREME
                            StartOption_MJESTA_OTPREME_IZMJENA()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_ARTIKALA
                            StartOption_GRUPA_ARTIKALA_IZMJENA()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_SIROVINA
                            StartOption_GRUPA_SIROVINA_IZMJENA()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.NARUCITELJI
                            StartOption_NARUCITELJI_IZMJENA()
                    End Select
                Case Keys.F8
                    Select Case enum_FormSelectMediumEditData
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.SIROVINE
                            StartOption_SIROVINA_BRISANJE()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.TVRTKE
                            StartOption_TVRTKE_BRISANJE()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.DOBAVLJACI
                            StartOption_DOBAVLJACI_BRISANJE()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.MJESTA_OTPREME
                            StartOption_MJESTA_OTPREME_BRISANJE()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_ARTIKALA
                            StartOption_GRUPA_ARTIKALA_BRISANJE()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_SIROVINA
                            StartOption_GRUPA_SIROVINA_BRISANJE()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.NARUCITELJI
                            StartOption_NARUCITELJI_BRISANJE()
                    End Select
                Case Keys.F9
                    Select Case enum_FormSelectMediumEditData
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.SIROVINE
                            StartOption_SIROVINA_PREGLED_PODATAKA()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.TVRTKE
                            StartOption_TVRTKE_PREGLED_PODATAKA()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.DOBAVLJACI
                            StartOption_DOBAVLJACI_PREGLED_PODATAKA()
                        Case mod_CONSTANTS.Enum_SelectListMediumEdit.NARUCITELJI
                            StartOption_NARUCITELJI_PREGLED_PODATAKA()
                    End Select
                Case Keys.Return
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        sel_Row = UltraGrid_Main.ActiveRow
                        DialogResult = System.Windows.Forms.DialogResult.OK
                    End If
                Case Keys.F11
                    StartOption_PONISTI_PRETRAGU()
                Case Keys.Escape
                    DialogResult = System.Windows.Forms.DialogResult.Cancel
                Case Keys.F7
                Case Keys.F10
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("61087002" & vbCrLf & ex.ToString())
        End Try
    End Sub

    Public Sub SetData(ByVal in_DView As DataView)
        Try
            Var_Current_DView = in_DView
            UltraGrid_Main.DataSource = Var_Current_DView
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("61087003" & vbCrLf & ex.ToString())
        End Try
    End Sub

    Public Sub SetGridSort()
        Try
            Select Case enum_FormSelectMediumEditData
                Case mod_CONSTANTS.Enum_SelectListMediumEdit.SIROVINE
                    Var_Current_DView.Sort = "si_ime"
                Case mod_CONSTANTS.Enum_SelectListMediumEdit.TVRTKE
                    Var_Current_DView.Sort = "tv_ime"
                Case mod_CONSTANTS.Enum_SelectListMediumEdit.DOBAVLJACI
                    Var_Current_DView.Sort = "do_name"
                Case mod_CONSTANTS.Enum_SelectListMediumEdit.MJESTA_OTPREME
                    Var_Current_DView.Sort = "mo_oznaka"
                Case mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_ARTIKALA
                    Var_Current_DView.Sort = "ga_name"
                Case mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_SIROVINA
                    Var_Current_DView.Sort = "gs_name"
                Case mod_CONSTANTS.Enum_SelectListMediumEdit.NARUCITELJI
                    Var_Current_DView.Sort = "na_ime"
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("61087004" & vbCrLf & ex.ToString())
        End Try
    End Sub

    Public Sub DisplayGridHeaderText()
        Try
            Dim brojStavki As Integer = UltraGrid_Main.Rows.Count
            UltraGrid_Main.Text = mod_LANGUAGE_NEW.str_frm_SelListMedium_BROJ_STAVCI_U_LISTI & " " & CStr(brojStavki)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("61087005" & vbCrLf & ex.ToString())
        End Try
    End Sub

    Private Sub Panel_Bottom_Resize()
        Try
            If enum_FormSelectMediumEditData = mod_CONSTANTS.Enum_SelectListMediumEdit.MJESTA_OTPREME Or enum_FormSelectMediumEditData = mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_ARTIKALA Or enum_FormSelectMediumEditData = mod_CONSTANTS.Enum_SelectListMediumEdit.GRUPE_SIROVINA Then
                Dim brojBotuna As Integer = 5
                Dim sirinaPanela As Integer = Panel_Bottom.Width
                Dim sirinaBotuna As Integer = CInt((sirinaPanela - (brojBotuna - 1) * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna) / brojBotuna)
                UltraButton_UPIS.Width = sirinaBotuna
                UltraButton_IZMJENA.Width = sirinaBotuna
                UltraButton_BRISI.Width = sirinaBotuna
                UltraButton_OK.Width = sirinaBotuna
                UltraButton_Cancel.Width = sirinaBotuna
                UltraButton_UPIS.Location = New System.Drawing.Point(0, UltraButton_UPIS.Location.Y)
                UltraButton_IZMJENA.Location = New System.Drawing.Point(sirinaBotuna + mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna, UltraButton_IZMJENA.Location.Y)
                UltraButton_BRISI.Location = New System.Drawing.Point(2 * sirinaBotuna + 2 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna, UltraButton_BRISI.Location.Y)
                UltraButton_OK.Location = New System.Drawing.Point(3 * sirinaBotuna + 3 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna, UltraButton_OK.Location.Y)
                UltraButton_Cancel.Location = New System.Drawing.Point(4 * sirinaBotuna + 4 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
                UltraButton_Cancel.Width = sirinaPanela - UltraButton_Cancel.Location.X
            Else
                Dim brojBotuna As Integer = 6
                Dim sirinaPanela As Integer = Panel_Bottom.Width
                Dim sirinaBotuna As Integer = CInt((sirinaPanela - (brojBotuna - 1) * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna) / brojBotuna)
                UltraButton_UPIS.Width = sirinaBotuna
                UltraButton_IZMJENA.Width = sirinaBotuna
                UltraButton_BRISI.Width = sirinaBotuna
                UltraButton_DETALJI.Width = sirinaBotuna
                UltraButton_OK.Width = sirinaBotuna
                UltraButton_Cancel.Width = sirinaBotuna
                UltraButton_UPIS.Location = New System.Drawing.Point(0, UltraButton_UPIS.Location.Y)
                UltraButton_IZMJENA.Location = New System.Drawing.Point(sirinaBotuna + mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna, UltraButton_IZMJENA.Location.Y)
                UltraButton_BRISI.Location = New System.Drawing.Point(2 * sirinaBotuna + 2 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna, UltraButton_BRISI.Location.Y)
                UltraButton_DETALJI.Location = New System.Drawing.Point(3 * sirinaBotuna + 3 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna, UltraButton_DETALJI.Location.Y)
                UltraButton_OK.Location = New System.Drawing.Point(4 * sirinaBotuna + 4 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna, UltraButton_OK.Location.Y)
                UltraButton_Cancel.Location = New System.Drawing.Point(5 * sirinaBotuna + 5 * mod_PUBLIC_VARIABLES.var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
                UltraButton_Cancel.Width = sirinaPanela - UltraButton_Cancel.Location.X
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("343404244044" & vbCrLf & ex.ToString())
        End Try
    End Sub
End Class
