' Builds a test data set for an extended database as in-memory DataTables of sample cash
' registers, tax groups and other catalogue data, and shows one status label per table plus a
' progress bar. The constructor sets the shared Random, the progress helper and the caption fields
' before InitializeComponent, then copies those captions onto the status labels and opens in edit
' view. SetView_EDIT and SetView_PROGRESS switch between the idle layout (Start and Exit) and the
' running layout (progress widgets and Cancel). FormCloseOK gates every close through FormClosing,
' and FILL_ALL_DATATABLES assigns each Dtable_ field from its own Get_ function in a fixed order.
Partial Public Class frm_TestPodaci_BAZA_PROSIRENA
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' Starts True so the form can close at once; while it is False, FormClosing cancels every
        ' close, including the one that Escape triggers.
        FormCloseOK = True
        ' A single Random instance is kept in a field and reused by every GetRandomBarCode call
        ' instead of creating a new one for each barcode.
        RandomClass = New System.Random()
        oRes = New cls_temp_progress()
        ProgressWait_miliSec = 30
        ' The captions are held in fields so that the status labels below take their text from one
        ' place.
        str_progress_KASE = "KASE"
        str_progress_GRUPE_PDV = "PDV GRUPE"
        str_progress_GRUPE_PNP = "PNP GRUPE"
        str_progress_GRUPE_ARTIKALA = "GR. ARTIKALA"
        str_progress_GRUPE_SIROVINA = "GR. SIROVINA"
        str_progress_GRUPE_TOUCH_SCREEN = "GR.TOUCH"
        str_progress_GRUPE_MJ_IZDAVANJA = "LOK. ISPORUKE"
        str_progress_GRUPE_MJ_OTPREME = "UDALJENE LOK."
        str_progress_TERASE = "TERASE"
        str_progress_KONOBARI = "KONOBARI"
        str_progress_TVRTKE = "TVRTKE"
        str_progress_DOBAVLJACI = "DOBAVLJAČI"
        str_progress_NARUCITELJI = "OSOBE"
        str_progress_STOLOVI = "STOLOVI"
        str_progress_ARTIKLI = "ARTIKLI"
        str_progress_SIROVINE = "SIROVINE"
        str_progress_NORMATIVI = "NORMATIVI"
        str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI = "TOUCH ARTIKLI"
        str_progress_NAPOMENE = "NAPOMENE"
        str_progress_NAPOMENE_ARTIKLI = "NAP. ARTIKLI"
        str_progress_NARUDZBE_SLIJEDOVI = "NAR. SLIJEDOVI"
        str_progress_SMJENE = "SMJENE"
        foreColor_DISABLED = System.Drawing.Color.LightGray
        foreColor_ACTIVE = System.Drawing.Color.Red

        InitializeComponent()

        ' This runs after InitializeComponent because the controls only exist once it has run.
        ' Clearing the labels and resetting the bar to 0 means no leftover designer text shows
        ' when the progress view is first switched on.
        lbl_progress_header.Text = ""
        lbl_progress_main.Text = ""
        lbl_progress_percent.Text = ""
        ProgressBarMain.Value = 0

        ' Label and caption names do not always match. For example, lbl_stat_OSOBE shows the
        ' NARUCITELJI caption, and lbl_stat_LOK_ISPORUKE and lbl_stat_UDALJENE_LOK show the
        ' MJ_IZDAVANJA and MJ_OTPREME captions.
        lbl_stat_KASE.Text = str_progress_KASE
        lbl_stat_GRUPE_PDV.Text = str_progress_GRUPE_PDV
        lbl_stat_GRUPE_PNP.Text = str_progress_GRUPE_PNP
        lbl_stat_GRUPE_ARTIKALA.Text = str_progress_GRUPE_ARTIKALA
        lbl_stat_GRUPE_SIROVINA.Text = str_progress_GRUPE_SIROVINA
        lbl_stat_GRUPE_TOUCH.Text = str_progress_GRUPE_TOUCH_SCREEN
        lbl_stat_LOK_ISPORUKE.Text = str_progress_GRUPE_MJ_IZDAVANJA
        lbl_stat_UDALJENE_LOK.Text = str_progress_GRUPE_MJ_OTPREME
        lbl_stat_TERASE.Text = str_progress_TERASE
        lbl_stat_KONOBARI.Text = str_progress_KONOBARI
        lbl_stat_TVRTKE.Text = str_progress_TVRTKE
        lbl_stat_DOBAVLJACI.Text = str_progress_DOBAVLJACI
        lbl_stat_OSOBE.Text = str_progress_NARUCITELJI
        lbl_stat_STOLOVI.Text = str_progress_STOLOVI
        lbl_stat_ARTIKLI.Text = str_progress_ARTIKLI
        lbl_stat_SIROVINE.Text = str_progress_SIROVINE
        lbl_stat_NORMATIVI.Text = str_progress_NORMATIVI
        lbl_stat_TOUCH_ARTIKLI.Text = str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI
        lbl_stat_NAPOMENE.Text = str_progress_NAPOMENE
        lbl_stat_NAPOMENE_ARTIKLI.Text = str_progress_NAPOMENE_ARTIKLI
        lbl_stat_NARUDZBE_SLIJEDOVI.Text = str_progress_NARUDZBE_SLIJEDOVI
        lbl_stat_SMJENE.Text = str_progress_SMJENE

        ' The form opens in edit view, so only Start and Exit are visible until a run switches to
        ' the progress view.
        SetView_EDIT()
    End Sub

    Private Sub frm_TestPodaci_BAZA_PROSIRENA_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Setting DialogResult on a form shown as a dialog closes it, and that close still
            ' passes through FormClosing, where FormCloseOK can veto it.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frm_TestPodaci_BAZA_PROSIRENA_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Cancelling here keeps the form open while FormCloseOK is False, whether the close
            ' came from Escape, a button or the window frame.
            If Not FormCloseOK Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' SetView_EDIT and SetView_PROGRESS set the same eight controls to opposite states, so a
    ''' control added to one view must also be set in the other.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try
            lbl_progress_STAT.Visible = False
            lbl_progress_header.Visible = False
            lbl_progress_main.Visible = False
            lbl_progress_percent.Visible = False
            ProgressBarMain.Visible = False
            btn_EXIT.Visible = True
            btn_START.Visible = True
            btn_cancel.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub SetView_PROGRESS()
        Try
            lbl_progress_STAT.Visible = True
            lbl_progress_header.Visible = True
            lbl_progress_main.Visible = True
            lbl_progress_percent.Visible = True
            ProgressBarMain.Visible = True
            btn_EXIT.Visible = False
            btn_START.Visible = False
            btn_cancel.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a 12-digit numeric string: one leading digit followed by eleven loop digits. If
    ''' anything throws, it shows the error and returns an empty string.
    ''' </summary>
    Public Function GetRandomBarCode() As String
        Try
            Dim rnd_broj As Integer
            Dim brojac As Integer
            Dim str_result As String = ""

            rnd_broj = 0
            ' Random.Next excludes its upper bound, so the leading digit is 1 to 9 and the code
            ' never starts with zero.
            rnd_broj = RandomClass.Next(1, 10)
            str_result &= rnd_broj.ToString()

            ' The loop test comes after the body and brojac counts 0 through 10, so the body runs
            ' 11 times. After the eleventh pass brojac is 11, the test fails, and the result has 1
            ' + 11 = 12 digits.
            brojac = 0
            Do
                ' Each following digit comes from Next(0, 10), which returns 0 to 9.
                rnd_broj = RandomClass.Next(0, 10)
                str_result &= rnd_broj.ToString()
                brojac += 1
            Loop While brojac <= 10

            Return str_result
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
    End Function

    '=====================================================================================================
    '=====================================================================================================
    'DATATABLES [START]
    '=====================================================================================================
    '=====================================================================================================


    Public Sub FILL_ALL_DATATABLES()
        ' Each call builds a fresh table, so calling this again replaces every Dtable_ field
        ' rather than adding rows to the existing tables.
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
    ''' <summary>
    ''' Type.GetType with these full names resolves to the core Int32 and String types. Every row
    ''' stores -1 in ks_id_pk, so the rows differ only in name and description.
    ''' </summary>
    Public Function Get_Kase_DataTable() As System.Data.DataTable
        Dim dtbl_result As New System.Data.DataTable
        dtbl_result.Columns.Add("ks_id_pk", Type.GetType("System.Int32"))
        dtbl_result.Columns.Add("ks_name", Type.GetType("System.String"))
        dtbl_result.Columns.Add("ks_description", Type.GetType("System.String"))

        dtbl_result.Rows.Add(-1, "01", "Glavna kasa u objektu")
        dtbl_result.Rows.Add(-1, "02", "Vanjska kasa na terasi")
        dtbl_result.Rows.Add(-1, "03", "Kasa fast food")
        dtbl_result.Rows.Add(-1, "04", "Kasa za sladoled")

        Return dtbl_result
    End Function
    ''' <summary>
    ''' SIMU_ID values 101 to 106 are distinct within this table. gpdv_type 1 marks the three
    ''' percentage rates, which have an empty text. Types 2, 3 and 4 each have a 0 percent rate and
    ''' carry their wording in gpdv_text_porezne_obveze.
    ''' </summary>
    Public Function Get_PDV_Grupe_DataTable() As System.Data.DataTable
        Dim dtbl_result As New System.Data.DataTable
        dtbl_result.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        dtbl_result.Columns.Add("gpdv_id_pk", Type.GetType("System.Int32"))
        dtbl_result.Columns.Add("gpdv_type", Type.GetType("System.Int32"))
        dtbl_result.Columns.Add("gpdv_name", Type.GetType("System.String"))
        dtbl_result.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        dtbl_result.Columns.Add("gpdv_text_porezne_obveze", Type.GetType("System.String"))

        ' The integer rates 0, 13 and 25 are stored in a Double column, so DataTable converts them
        ' to 0.0, 13.0 and 25.0.
        dtbl_result.Rows.Add(101, -1, 1, "PDV (0%)", 0, "")
        dtbl_result.Rows.Add(102, -1, 1, "PDV (13%)", 13, "")
        dtbl_result.Rows.Add(103, -1, 1, "PDV (25%)", 25, "")

        dtbl_result.Rows.Add(104, -1, 2, "OSLOBOĐENJE", 0, "Oslobođeno plaćanja PDV-a pri isporuci dobara i usluga u skladu s odredbom članka 13.točka 4.dodatka A.")
        dtbl_result.Rows.Add(105, -1, 3, "NE PODLIJEŽE", 0, "Izvoz u treće zemlje oslobođeno plaćanja PDV-a prema članku 45. stavak 1 Zakona o PDV-u.")
        dtbl_result.Rows.Add(106, -1, 4, "PROLAZNA STAVKA", 0, "Turistička pristojba uključena u cijenu usluge.")

        Return dtbl_result
    End Function
    ''' <summary>
    ''' gpnp_postotak is declared as a String column, so the integer rates 0 and 3 passed to
    ''' Rows.Add are stored as the text "0" and "3". SIMU_ID 110 and 111 do not overlap the PDV
    ''' rows' 101 to 106.
    ''' </summary>
    Public Function Get_PNP_Grupe_DataTable() As System.Data.DataTable
        Dim dtbl_result As New System.Data.DataTable
        dtbl_result.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))
        dtbl_result.Columns.Add("gpnp_id_pk", Type.GetType("System.Int32"))
        dtbl_result.Columns.Add("gpnp_name", Type.GetType("System.String"))
        dtbl_result.Columns.Add("gpnp_postotak", Type.GetType("System.String"))

        dtbl_result.Rows.Add(110, -1, "PNP (0%)", 0)
        dtbl_result.Rows.Add(111, -1, "PNP (3%)", 3)
        Return dtbl_result
    End Function




    'DATATABLES [END]
    'DATATABLES [END]
    'DATATABLES [END]
    'DATATABLES [END]
    'DATATABLES [END]
    'DATATABLES [END]
End Class
