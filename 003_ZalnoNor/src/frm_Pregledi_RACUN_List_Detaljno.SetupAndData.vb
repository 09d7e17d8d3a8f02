' Displays a two-level grid, with parent rows in band 0 and child rows in band 1, filled from the
' object passed to SetData, together with a period description and four totals. The constructor
' builds the controls, sets static texts and picks the border style. SetData stores the object,
' resets its sort, rebinds the grid and fills the labels. Load shows both bands' headers and jumps
' to the last row. KeyDown maps function keys to StartOption_ routines. Every handler catches its
' own exceptions and logs them with a distinct code rather than rethrowing.
Partial Public Class frm_Pregledi_RACUN_List_Detaljno
    Inherits System.Windows.Forms.Form

    Private WithEvents lbl_main_description As System.Windows.Forms.Label
    Public WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid

#Region "Form Events"
    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings write to the
    ''' controls it creates. An exception is only logged, so the form can still open partly set up.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()

            Call Display_GUI()
            Call SetAllStaticStrings()

            ' With the flag on, the window keeps a fixed border and title bar. Otherwise it is
            ' borderless, and the caption set in SetAllStaticStrings is not visible.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45810000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminPreg_MainList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Indexing Bands(1) requires the bound data to have a child level. If it does not, the
            ' exception is logged and the jump to the last row below is skipped.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = True

            ' Painting is suspended so that the jump to the last row is drawn once, at EndUpdate.
            UltraGrid_Main.BeginUpdate()
            Application.DoEvents()

            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)

            UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45810001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminPreg_MainList_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Keys not listed here are ignored.
            Select Case e.KeyCode
                Case Keys.F1
                    Call StartOption_PRETRAGA()
                Case Keys.F2
                    Call StartOption_REDOSLIJED()
                Case Keys.F4
                    Call StartOption_PRIKAZ()
                Case Keys.F7
                    Call StartOption_PRINT()
                Case Keys.F9
                    Call StartOption_SHOW_HEADERS()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Oemplus
                    Call StartOption_EXPAND_ALL()
                Case Keys.OemMinus
                    Call StartOption_COLLAPSE_ALL()
                Case Keys.Enter
                    Call StartOption_ENTER()
                Case Keys.Escape
                    ' Setting DialogResult closes the form when it was opened with ShowDialog.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45810003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Public, so callers can run it again to reapply every caption, status label and button text.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmPregDet_Caption

            lbl_Stat1.Text = str_PT_PNP
            lbl_Stat2.Text = str_PT_PDV
            lbl_Stat3.Text = str_PT_UKUPNO
            lbl_Stat4.Text = str_PT_OSNOVICA

            lab_F_options_1.Text = frmPregDet_Fopt_1
            lab_F_options_2.Text = frmPregDet_Fopt_2

            UltraButton_Search.Text = str_Btn_PRETRAGA
            UltraButton_redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Prikaz.Text = str_Btn_PRIKAZ
            UltraButton_DetaljiRacuna.Text = str_Btn_DETALJI_RACUNA
            UltraButton_SviDetaljiListe.Text = str_Btn_SVI_DETALJI
            UltraButton_BezDetaljaListe.Text = str_Btn_BEZ_DETALJA
            UltraButton_PrikazZaglavlja.Text = str_Btn_PRIKAZ_ZAGLAVLJA

            UltraButton_Tisak.Text = str_Btn_ISPIS
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45810004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetData(ByVal InObj As cls_preg_Racuni_DETALJNA_List)
        Try
            var_CurrentObj = InObj

            ' The sort index is reset to 1 on every call, so a sort order chosen earlier does not
            ' carry over to new data.
            var_CurrentObj.SortBy_Index = 1

            Call RedisplayAndSort_DataSource_OnGrid()

            ' For example, 12 rows in table 0 and 40 in table 1 give "<ZAGLAVLJE caption> 12
            ' <STAVKE caption> 40".
            UltraGrid_Main.Text = frmPregDet_GridCaption_ZAGLAVLJE & " " & var_CurrentObj.ListaRacuna_DSet.Tables(0).Rows.Count & "        " & frmPregDet_GridCaption_STAVKE & " " & var_CurrentObj.ListaRacuna_DSet.Tables(1).Rows.Count

            ' A period type not listed here leaves both description labels with their previous
            ' text.
            Select Case var_CurrentObj.enum_PeriodType
                Case Enum_Period_Type.DNEVNO
                    lbl_main_description.Text = frmPregDet_MainString_LISTA_RACUNA_DNEVNA
                    lbl_rest_description.Text = str_PT_ZA_DAN & " " & var_CurrentObj.Selected_Day.ToString("dd.MM.yyyy")
                Case Enum_Period_Type.PERIOD
                    lbl_main_description.Text = frmPregDet_MainString_LISTA_RACUNA_PERIOD
                    lbl_rest_description.Text = str_PT_ZA_PERIOD & " " & var_CurrentObj.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & var_CurrentObj.Selected_Day_END.ToString("dd.MM.yyyy")
                Case Enum_Period_Type.VRIJEME
                    lbl_main_description.Text = frmPregDet_MainString_LISTA_RACUNA_VRIJEME
                    lbl_rest_description.Text = str_ZA_VRIJEME & " " & var_CurrentObj.Selected_Day_START.ToString("dd.MM.yyyy HH:mm") & " - " & var_CurrentObj.Selected_Day_END.ToString("dd.MM.yyyy HH:mm")
                Case Enum_Period_Type.BROJEVI
                    lbl_main_description.Text = frmPregDet_MainString_LISTA_RACUNA_BROJEVI
                    lbl_rest_description.Text = str_ZA_BROJEVE_RACUNA & " " & var_CurrentObj.BrRacuna_START.ToString() & " - " & var_CurrentObj.BrRacuna_END.ToString()
            End Select

            'bilanse...
            lbl_OSNOVICA.Text = InObj.TOT_Osnovica.ToString("####,##0.00")
            ' With "####,##0.00", 1234567.5 shows as 1,234,567.50 and 0 as 0.00, using the current
            ' culture's separators. InObj is the same object as var_CurrentObj.
            lbl_TOTAL.Text = InObj.TOT_Total.ToString("####,##0.00")
            lbl_PDV.Text = InObj.TOT_Total_PDV.ToString("####,##0.00")
            lbl_PNP.Text = InObj.TOT_Total_PNP.ToString("####,##0.00")

            ' The guard avoids Rows(-1) on an empty grid. Activating the last row places the
            ' cursor on the newest entry, matching what Load does.
            If UltraGrid_Main.Rows.Count <> 0 Then
                UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activated = True
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("45810005" & vbNewLine & ex.ToString)
        End Try


    End Sub

End Class
