' A test-data dialog that switches between an edit state and a progress state and builds in-memory
' DataTables of sample rows. The constructor fills the status labels from the string fields and
' opens the form in the edit state. SetView_EDIT and SetView_PROGRESS flip the same eight controls
' in opposite directions. FILL_ALL_DATATABLES replaces each Dtable_ variable with a freshly built
' table from its Get_ function. GetRandomBarCode supplies random numeric codes, and the
' FormClosing handler blocks any close while FormCloseOK is False.
Imports System.ComponentModel
Partial Public Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While False, the FormClosing handler cancels every close attempt, including the close that
    ''' follows Escape setting DialogResult.
    ''' </summary>
    Public FormCloseOK As Boolean = True


    ''' <summary>
    ''' One shared generator, so repeated GetRandomBarCode calls draw from a single sequence instead
    ''' of reseeding on each call.
    ''' </summary>
    Public RandomClass As New Random

    Public oRes As New cls_temp_progress
    Public ProgressWait_miliSec As Integer = 30



    'INFO Lables
    Public str_progress_KASE As String = "KASE"
    ''' <summary>
    ''' The constructor copies each of these texts onto its lbl_stat_ label. The label names do not
    ''' always match the field names: NARUCITELJI goes to lbl_stat_OSOBE, and MJ_IZDAVANJA and
    ''' MJ_OTPREME go to lbl_stat_LOK_ISPORUKE and lbl_stat_UDALJENE_LOK.
    ''' </summary>
    Public str_progress_GRUPE_PDV As String = "PDV GRUPE"
    Public str_progress_GRUPE_PNP As String = "PNP GRUPE"

    Public str_progress_GRUPE_ARTIKALA As String = "GR. ARTIKALA"
    Public str_progress_GRUPE_SIROVINA As String = "GR. SIROVINA"
    Public str_progress_GRUPE_TOUCH_SCREEN As String = "GR.TOUCH"
    Public str_progress_GRUPE_MJ_IZDAVANJA As String = "LOK. ISPORUKE"
    Public str_progress_GRUPE_MJ_OTPREME As String = "UDALJENE LOK."
    Public str_progress_TERASE As String = "TERASE"
    Public str_progress_KONOBARI As String = "KONOBARI"

    Public str_progress_TVRTKE As String = "TVRTKE"
    Public str_progress_DOBAVLJACI As String = "DOBAVLJAČI"
    Public str_progress_NARUCITELJI As String = "OSOBE"
    Public str_progress_STOLOVI As String = "STOLOVI"
    Public str_progress_ARTIKLI As String = "ARTIKLI"
    Public str_progress_SIROVINE As String = "SIROVINE"
    Public str_progress_NORMATIVI As String = "NORMATIVI"
    Public str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI As String = "TOUCH ARTIKLI"
    Public str_progress_NAPOMENE As String = "NAPOMENE"
    Public str_progress_NAPOMENE_ARTIKLI As String = "NAP. ARTIKLI"

    Public str_progress_NARUDZBE_SLIJEDOVI As String = "NAR. SLIJEDOVI"
    Public str_progress_SMJENE As String = "SMJENE"


    Public foreColor_DISABLED As Color = Color.LightGray
    Public foreColor_ACTIVE As Color = Color.Red


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.


        lbl_progress_header.Text = ""
        ' The progress labels start blank so no stale designer text shows when SetView_PROGRESS
        ' later makes them visible.
        lbl_progress_main.Text = ""
        lbl_progress_percent.Text = ""

        ' The bar starts at zero so a new run begins from an empty bar.
        Me.ProgressBarMain.Value = 0

        ' The status labels take the field values here, so changing a field before construction
        ' changes the shown text.
        Me.lbl_stat_KASE.Text = str_progress_KASE
        Me.lbl_stat_GRUPE_PDV.Text = str_progress_GRUPE_PDV
        Me.lbl_stat_GRUPE_PNP.Text = str_progress_GRUPE_PNP

        Me.lbl_stat_GRUPE_ARTIKALA.Text = str_progress_GRUPE_ARTIKALA
        Me.lbl_stat_GRUPE_SIROVINA.Text = str_progress_GRUPE_SIROVINA

        Me.lbl_stat_GRUPE_TOUCH.Text = str_progress_GRUPE_TOUCH_SCREEN
        Me.lbl_stat_LOK_ISPORUKE.Text = str_progress_GRUPE_MJ_IZDAVANJA
        Me.lbl_stat_UDALJENE_LOK.Text = str_progress_GRUPE_MJ_OTPREME

        Me.lbl_stat_TERASE.Text = str_progress_TERASE
        Me.lbl_stat_KONOBARI.Text = str_progress_KONOBARI


        Me.lbl_stat_TVRTKE.Text = str_progress_TVRTKE
        Me.lbl_stat_DOBAVLJACI.Text = str_progress_DOBAVLJACI
        Me.lbl_stat_OSOBE.Text = str_progress_NARUCITELJI
        Me.lbl_stat_STOLOVI.Text = str_progress_STOLOVI
        Me.lbl_stat_ARTIKLI.Text = str_progress_ARTIKLI
        Me.lbl_stat_SIROVINE.Text = str_progress_SIROVINE
        Me.lbl_stat_NORMATIVI.Text = str_progress_NORMATIVI

        Me.lbl_stat_TOUCH_ARTIKLI.Text = str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI
        Me.lbl_stat_NAPOMENE.Text = str_progress_NAPOMENE
        Me.lbl_stat_NAPOMENE_ARTIKLI.Text = str_progress_NAPOMENE_ARTIKLI


        Me.lbl_stat_NARUDZBE_SLIJEDOVI.Text = str_progress_NARUDZBE_SLIJEDOVI
        Me.lbl_stat_SMJENE.Text = str_progress_SMJENE

        ' Runs last, after all label setup, so the form always opens with Start and Exit shown and
        ' the progress controls hidden.
        SetView_EDIT()


    End Sub


    Private Sub frm_TestPodaci_BAZA_STANDARD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult on a modally shown form starts a close, which still passes
            ' through FormClosing and can be cancelled there.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_TestPodaci_BAZA_STANDARD_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Only e.Cancel is set. The close is simply refused with no message, so the caller
            ' must reset FormCloseOK to True before the form can close.
            If Me.FormCloseOK = False Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Edit state: progress labels and bar hidden, Start and Exit shown, Cancel hidden.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try
            Me.lbl_progress_STAT.Visible = False
            Me.lbl_progress_header.Visible = False
            Me.lbl_progress_main.Visible = False
            Me.lbl_progress_percent.Visible = False
            Me.ProgressBarMain.Visible = False
            Me.btn_EXIT.Visible = True
            Me.btn_START.Visible = True
            Me.btn_cancel.Visible = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Exact inverse of SetView_EDIT, touching the same eight controls, so calling the two in turn
    ''' always restores the previous state.
    ''' </summary>
    Public Sub SetView_PROGRESS()
        Try
            Me.lbl_progress_STAT.Visible = True
            Me.lbl_progress_header.Visible = True
            Me.lbl_progress_main.Visible = True
            Me.lbl_progress_percent.Visible = True
            Me.ProgressBarMain.Visible = True
            Me.btn_EXIT.Visible = False
            Me.btn_START.Visible = False
            Me.btn_cancel.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a 12-digit string: one leading digit from 1 to 9, then 11 digits from 0 to 9. An
    ''' example result is "4" followed by "07139920581", giving "407139920581". It returns "" if an
    ''' exception occurs.
    ''' </summary>
    Public Function GetRandomBarCode() As String
        Try
            Dim val As Integer
            Dim len As Integer
            GetRandomBarCode = ""

            val = 0
            ' Random.Next excludes its upper bound, so this yields 1 through 9 and the code never
            ' starts with zero.
            val = RandomClass.Next(1, 10)

            GetRandomBarCode &= val.ToString

            ' The loop runs from 0 To 10 inclusive, which is 11 iterations and gives 11 more
            ' digits.
            For len = 0 To 10
                val = RandomClass.Next(0, 10)
                GetRandomBarCode &= val.ToString
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            GetRandomBarCode = ""
        End Try
    End Function


    ''' <summary>
    ''' Every call discards the previous contents of each Dtable_ variable and assigns a newly built
    ''' table.
    ''' </summary>
    Public Sub FILL_ALL_DATATABLES()
        'Global daTABLES
        '####################################


        Dtable_KASE = Get_Kase_DataTable()
        Dtable_GRUPE_PDV = Get_PDV_Grupe_DataTable()
        Dtable_GRUPE_PNP = Get_PNP_Grupe_DataTable()
        Dtable_GRUPE_ARTIKALA = Get_Grupe_Artikala_DataTable()
        Dtable_GRUPE_SIROVINA = Get_Grupe_Sirovina_DataTable()
        Dtable_GRUPE_TOUCH_SCREEN = Get_Grupe_TouchScreen_DataTable()
        Dtable_MJESTA_IZDAVANJA = Get_MjestaIzdavanja_DataTable()
        Dtable_MJESTA_OTPREME = Get_MjestaOtpreme_DataTable()

        Dtable_TERASE = Get_Terase_DataTable()
        Dtable_KONOBARI = Get_Konobari_DataTable()

        Dtable_TVRTKE = Get_Tvrtke_DataTable()
        Dtable_DOBAVLJACI = Get_Dobavljaci_DataTable()
        Dtable_NARUCITELJI = Get_Narucitelji_DataTable()
        Dtable_STOLOVI = Get_Stolovi_DataTable()
        Dtable_ARTIKLI = Get_Artikli_DataTable()
        Dtable_SIROVINE = Get_Sirovine_DataTable()

        Dtable_NORMATIVI = Get_Normativi_DataTable()
        Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI = Get_Grupe_TouchScreen_Artikli_DataTable()

        Dtable_NAPOMENE = Get_Napomene_DataTable()
        Dtable_NAPOMENE_ARTIKLI = Get_Napomene_Artikli_DataTable()

        Dtable_NARUDZBE_SLIJEDOVI = Get_NarudzbeSlijedovi_DataTable()
        Dtable_SMJENE = Get_Smjene_DataTable()

    End Sub
#Region "GET DATA TABLES"
    ''' <summary>
    ''' All four rows carry -1 in ks_id_pk. ks_name holds two-digit strings "01" to "04".
    ''' </summary>
    Public Function Get_Kase_DataTable() As DataTable
        Dim dt = New DataTable
        dt.Columns.Add("ks_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("ks_name", Type.GetType("System.String"))
        dt.Columns.Add("ks_description", Type.GetType("System.String"))

        dt.Rows.Add(-1, "01", "Glavna kasa u objektu")
        dt.Rows.Add(-1, "02", "Vanjska kasa na terasi")
        dt.Rows.Add(-1, "03", "Kasa fast food")
        dt.Rows.Add(-1, "04", "Kasa za sladoled")

        Get_Kase_DataTable = dt
    End Function

    ''' <summary>
    ''' There are six rows with SIMU_ID 101 to 106, all with gpdv_id_pk -1. Only type 1 rows carry a
    ''' non-zero rate. Types 2, 3 and 4 have rate 0 and instead fill gpdv_text_porezne_obveze.
    ''' </summary>
    Public Function Get_PDV_Grupe_DataTable() As DataTable
        ' [SIMU_ID] - samo privremeni
        ' gpdv_id_pk
        ' gpdv_type: 1 obične, 2 oslobođenje, 3 ne podliježe, 4 prolazna stavka
        ' gpdv_name
        ' gpdv_postotak
        ' gpdv_text_porezne_obveze


        Dim dt = New DataTable
        dt.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        dt.Columns.Add("gpdv_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("gpdv_type", Type.GetType("System.Int32"))
        dt.Columns.Add("gpdv_name", Type.GetType("System.String"))
        ' The rate is a Double, so the integer literals 0, 13 and 25 in the rows below are stored
        ' as 0.0, 13.0 and 25.0.
        dt.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        dt.Columns.Add("gpdv_text_porezne_obveze", Type.GetType("System.String"))

        dt.Rows.Add(101, -1, 1, "PDV (0%)", 0, "")

        dt.Rows.Add(102, -1, 1, "PDV (13%)", 13, "")

        dt.Rows.Add(103, -1, 1, "PDV (25%)", 25, "")

        dt.Rows.Add(104, -1, 2, "OSLOBOĐENJE", 0, "Oslobođeno plaćanja PDV-a pri isporuci dobara i usluga u skladu s odredbom članka 13.točka 4.dodatka A.")

        dt.Rows.Add(105, -1, 3, "NE PODLIJEŽE", 0, "Izvoz u treće zemlje oslobođeno plaćanja PDV-a prema članku 45. stavak 1 Zakona o PDV-u.")
        dt.Rows.Add(106, -1, 4, "PROLAZNA STAVKA", 0, "Turistička pristojba uključena u cijenu usluge.")


        Get_PDV_Grupe_DataTable = dt
    End Function

    ''' <summary>
    ''' There are two rows with SIMU_ID 110 and 111, which do not overlap the PDV range 101 to 106.
    ''' </summary>
    Public Function Get_PNP_Grupe_DataTable() As DataTable

        Dim dt = New DataTable
        dt.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        dt.Columns.Add("gpnp_id_pk", Type.GetType("System.Int32"))
        dt.Columns.Add("gpnp_name", Type.GetType("System.String"))
        ' The rate column is typed String, unlike gpdv_postotak. The DataTable converts the
        ' numeric arguments 0 and 3 to the strings "0" and "3" when the rows are added.
        dt.Columns.Add("gpnp_postotak", Type.GetType("System.String"))


        dt.Rows.Add(110, -1, "PNP (0%)", 0)

        dt.Rows.Add(111, -1, "PNP (3%)", 3)


        Get_PNP_Grupe_DataTable = dt
    End Function
#End Region

End Class
