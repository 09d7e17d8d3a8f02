' Shows one imported external receipt item on a form and lets function keys start the form's other
' actions. The constructor builds the interface. The KeyDown handler sends keys to actions.
' SetData stores the item in CurObj, fills every label from it, binds the item rows to the grid
' and colours them. Each step catches its own exceptions and logs them to the error file under a
' numeric code, so failures never reach the caller.
Partial Public Class frm_Skladiste_PRIMKA_EXT_Import
    Inherits System.Windows.Forms.Form

    Private WithEvents lbl_headline As Label
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid

    ''' <summary>
    ''' InitializeComponent runs first so the controls exist before the other two calls use them. If
    ''' any step fails, the error is logged and the form is still returned, possibly only partly set
    ''' up.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630600" & vbCrLf & ex.ToString)
        End Try
    End Sub


    Private Sub frm_Skladiste_Primka_External_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Keys not listed here are ignored. Escape sets DialogResult to Cancel, which closes
            ' the form when it is shown modally.
            Select Case e.KeyCode
                Case Keys.F5
                    StartOption_POVEZI()
                Case Keys.F12
                    StartOption_UVOZ_BLUE_POS()
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630601" & vbCrLf & ex.ToString)
        End Try
    End Sub


    Public Sub SetData(ByVal inObj As cls_sklad_PRIMKA_EXT_Item)
        Try
            CurObj = inObj
            ' The supplier status label turns green only when Dobavljac_Obj is set.
            If CurObj.Dobavljac_Obj Is Nothing = False Then
                lbl_dob_povezano.Text = str_POVEZANO
                lbl_dob_povezano.ForeColor = Color.LimeGreen
            Else
                lbl_dob_povezano.Text = str_NEPOVEZANO
                lbl_dob_povezano.ForeColor = Color.Red
            End If
            '-> dobavljac
            lbl_Source.Text = inObj.Source
            lbl_dob_naziv.Text = inObj.dob_naziv
            ' Parts are joined with a space, so empty parts still leave a space in the label.
            lbl_dob_adresa.Text = inObj.dob_adresa_NAZIV & " " & inObj.dob_adresa_BROJ
            lbl_dob_mjesto.Text = inObj.dob_mjesto_CODE & " " & inObj.dob_mjesto_NAZIV
            lbl_dob_oib.Text = inObj.dob_oib
            lbl_dob_iban.Text = inObj.dob_iban
            lbl_broj.Text = inObj.broj
            lbl_datum.Text = inObj.datum.ToString("dd.MM.yyyy HH:mm")
            lbl_datum_dospijeca.Text = inObj.datum_dospijeca.ToString("dd.MM.yyyy")
            lbl_datum_knjizenja.Text = inObj.datum_knjizenja.ToString("dd.MM.yyyy")
            lbl_datum_isporuke.Text = inObj.datum_isporuke.ToString("dd.MM.yyyy")
            ' Amounts are grouped by thousands with two decimals, using the current culture's
            ' separators.
            lbl_Ukupno_VPC.Text = inObj.Ukupno_VPC.ToString("####,##0.00")
            lbl_Ukupno_PDV.Text = inObj.Ukupno_PDV.ToString("####,##0.00")
            lbl_Ukupno_POV_NAK.Text = inObj.Ukupno_POV_NAK.ToString("####,##0.00")
            lbl_Ukupno_MPC.Text = inObj.Ukupno_MPC.ToString("####,##0.00")
            lbl_note_1.Text = inObj.note_1
            lbl_note_2.Text = inObj.note_2
            lbl_note_3.Text = inObj.note_3
            lbl_note_4.Text = inObj.note_4
            lbl_count_mapirani.Text = CStr(inObj.Get_Count_Primke_Stavke_Status_POVEZANO())
            lbl_count_nemapirani.Text = CStr(inObj.Get_Count_Primke_Stavke_Status_NEPOVEZANO())
            UltraGrid_Main.DataSource = inObj.Stavke_DView
            ' Row colours are set after binding, because the grid has no rows before then.
            Call UltraGridMain_Set_RowColor()
        Catch ex As Exception
            mod_log_ErrorFileWrite("519630602" & vbCrLf & ex.ToString)
        End Try
    End Sub

End Class
