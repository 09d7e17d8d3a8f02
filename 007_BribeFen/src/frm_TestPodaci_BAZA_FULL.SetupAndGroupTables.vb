' Builds sample reference data for a Windows Forms dialog and switches the dialog between an idle
' layout and a progress layout. The constructor labels each status field from the caption strings,
' clears the progress text and bar, and then shows the idle layout. SetView_EDIT and
' SetView_PROGRESS toggle the same eight controls in opposite directions, so calling one undoes
' the other. FILL_ALL_DATATABLES builds fresh in-memory tables through the Get_ functions, each
' with fixed rows and -1 in its key column, and stores them in the Dtable_ members in a fixed
' order. FormCloseOK gates closing: while it is False, the FormClosing handler cancels every close
' attempt.
Partial Public Class frm_TestPodaci_BAZA_FULL
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' While this is False, the FormClosing handler sets e.Cancel, so the window refuses to close
    ''' by any means, including the title-bar close box. It must be set back to True before the form
    ''' can close.
    ''' </summary>
    Public FormCloseOK As Boolean = True
    ''' <summary>
    ''' One instance is kept for the whole form, because new Random objects created in quick
    ''' succession with time-based seeding can produce the same sequence.
    ''' </summary>
    Public RandomClass As New Random

    Dim oRes As New cls_temp_progress


    Dim ProgressWait_miliSec As Integer = 30


    ''' <summary>
    ''' These captions are copied into the matching lbl_stat_ labels in the constructor, so editing
    ''' a string here changes the text shown on the form.
    ''' </summary>
    Private str_progress_KASE As String = "KASE"
    Private str_progress_GRUPE_PDV As String = "PDV GRUPE"
    Private str_progress_GRUPE_ARTIKALA As String = "GR. ARTIKALA"
    Private str_progress_GRUPE_TOUCH_SCREEN As String = "GR.TOUCH"
    Private str_progress_GRUPE_MJ_OTPREME As String = "UDALJENE LOK."

    Private str_progress_DJELATNICI As String = "DJELATNICI"
    Private str_progress_TVRTKE As String = "TVRTKE"
    Private str_progress_DOBAVLJACI As String = "DOBAVLJAČI"
    Private str_progress_NARUCITELJI As String = "OSOBE"
    Private str_progress_ARTIKLI As String = "ARTIKLI"

    Private str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI As String = "TOUCH ARTIKLI"
    Private str_progress_POCETNO_STANJE As String = "POČETNO STANJE"

    Private foreColor_DISABLED As Color = Color.LightGray
    Private foreColor_ACTIVE As Color = Color.Red

    ''' <summary>
    ''' InitializeComponent must run first because it creates the labels and the progress bar that
    ''' the following lines write to.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' Clears any designer text and resets the bar to 0, so the progress area starts blank when
        ' it is first shown.
        Me.lbl_progress_header.Text = ""
        Me.lbl_progress_main.Text = ""
        Me.lbl_progress_percent.Text = ""
        Me.ProgressBarMain.Value = 0

        Me.lbl_stat_KASE.Text = str_progress_KASE
        Me.lbl_stat_GRUPE_PDV.Text = str_progress_GRUPE_PDV
        Me.lbl_stat_GRUPE_ARTIKALA.Text = str_progress_GRUPE_ARTIKALA
        Me.lbl_stat_GRUPE_TOUCH.Text = str_progress_GRUPE_TOUCH_SCREEN
        Me.lbl_stat_UDALJENE_LOK.Text = str_progress_GRUPE_MJ_OTPREME
        Me.lbl_stat_DJELATNICI.Text = str_progress_DJELATNICI
        Me.lbl_stat_TVRTKE.Text = str_progress_TVRTKE
        Me.lbl_stat_DOBAVLJACI.Text = str_progress_DOBAVLJACI
        Me.lbl_stat_OSOBE.Text = str_progress_NARUCITELJI
        Me.lbl_stat_ARTIKLI.Text = str_progress_ARTIKLI
        Me.lbl_stat_TOUCH_ARTIKLI.Text = str_progress_GRUPE_TOUCH_SCREEN_ARTIKLI
        Me.lbl_stat_POCETNO_STANJE.Text = str_progress_POCETNO_STANJE

        ' The form therefore opens with the progress controls hidden and only START and EXIT
        ' available.
        SetView_EDIT()

    End Sub

    ''' <summary>
    ''' The Try block is empty, so no load-time work can fail here. The handler only keeps the
    ''' standard error-message pattern with the "Greška" caption.
    ''' </summary>
    Private Sub frm_akcije_promo_podaci_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' For example, with FormCloseOK = False a click on the close box raises this event, e.Cancel
    ''' becomes True, and the form stays open.
    ''' </summary>
    Private Sub frm_akcije_promo_podaci_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Not FormCloseOK Then
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a table with columns only and no rows. The ps_ columns hold per-article values, and
    ''' ga_name, gpdv_name and gpdv_postotak use the same names and types as in the article-group
    ''' and VAT-group tables built below, so values copied from those tables fit without conversion.
    ''' </summary>
    Public Function mod_Pub_Get_DataTable_Empty_POCETNO_STANJE() As DataTable


        Dim oDtable_EMPTY As DataTable

        oDtable_EMPTY = New DataTable
        oDtable_EMPTY.Columns.Add("ps_id_pk", Type.GetType("System.Int32"))
        oDtable_EMPTY.Columns.Add("ps_ar_id_fk", Type.GetType("System.Int32"))
        oDtable_EMPTY.Columns.Add("ps_pdv_id_fk", Type.GetType("System.Int32"))
        oDtable_EMPTY.Columns.Add("ps_vpc_nabavna", Type.GetType("System.Double"))
        oDtable_EMPTY.Columns.Add("ps_nabava_ukupno_pdv", Type.GetType("System.Double"))
        oDtable_EMPTY.Columns.Add("ps_nabava_ukupno_vpc", Type.GetType("System.Double"))
        oDtable_EMPTY.Columns.Add("ps_vpc", Type.GetType("System.Double"))
        oDtable_EMPTY.Columns.Add("ps_mpc", Type.GetType("System.Double"))
        oDtable_EMPTY.Columns.Add("ps_kolicina", Type.GetType("System.Double"))
        oDtable_EMPTY.Columns.Add("ps_zaduzenje_vpc", Type.GetType("System.Double"))
        oDtable_EMPTY.Columns.Add("ps_zaduzenje_pdv", Type.GetType("System.Double"))
        oDtable_EMPTY.Columns.Add("ps_zaduzenje_mpc", Type.GetType("System.Double"))
        oDtable_EMPTY.Columns.Add("ps_pov_naknada", Type.GetType("System.Double"))
        oDtable_EMPTY.Columns.Add("ps_uk_pov_naknada", Type.GetType("System.Double"))

        oDtable_EMPTY.Columns.Add("ar_naziv", Type.GetType("System.String"))
        oDtable_EMPTY.Columns.Add("ar_sifra", Type.GetType("System.Int32"))
        oDtable_EMPTY.Columns.Add("ar_jmj", Type.GetType("System.String"))
        oDtable_EMPTY.Columns.Add("ar_grupa_fk", Type.GetType("System.Int32"))

        oDtable_EMPTY.Columns.Add("ga_name", Type.GetType("System.String"))

        oDtable_EMPTY.Columns.Add("gpdv_name", Type.GetType("System.String"))
        oDtable_EMPTY.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))

        Return oDtable_EMPTY

    End Function


#Region "..................SET VIEW"

    ''' <summary>
    ''' Idle layout: hides the progress labels and bar, shows START and EXIT, and hides cancel.
    ''' SetView_PROGRESS sets each of these controls to the opposite state.
    ''' </summary>
    Public Sub SetView_EDIT()
        Try
            '.............. DISABLE - ENABLE controls ....................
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
    ''' Run layout: hides START and EXIT so that a second run cannot be started and the exit button
    ''' cannot be used mid-run, leaving cancel as the only button.
    ''' </summary>
    Public Sub SetView_PROGRESS()
        Try

            '.............. DISABLE - ENABLE controls ....................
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


#End Region


#Region "..................FILL DATATATABLE"

    ''' <summary>
    ''' Each Get_ call builds a brand-new table, so calling this again replaces the stored tables
    ''' instead of appending rows to them. The order of the calls fixes the order in which the
    ''' members are filled.
    ''' </summary>
    Public Sub FILL_ALL_DATATABLES()

        Me.Dtable_KASE = Get_Kase_DataTable()
        Me.Dtable_GRUPE_PDV = Get_PDV_Grupe_DataTable()
        Me.Dtable_GRUPE_ARTIKALA = Get_Grupe_Artikala_DataTable()
        Me.Dtable_GRUPE_TOUCH_SCREEN = Get_Grupe_TouchScreen_DataTable()
        Me.Dtable_MJESTA_OTPREME = Get_MjestaOtpreme_DataTable()
        Me.Dtable_DJELATNICI = Get_Djelatnici_DataTable()
        Me.Dtable_TVRTKE = Get_Tvrtke_DataTable()
        Me.Dtable_DOBAVLJACI = Get_Dobavljaci_DataTable()
        Me.Dtable_NARUCITELJI = Get_Narucitelji_DataTable()
        Me.Dtable_ARTIKLI = Get_Artikli_DataTable()
        Me.Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI = Get_Grupe_TouchScreen_Artikli_DataTable()


    End Sub

    ''' <summary>
    ''' Builds four cash-register rows. All rows carry -1 in ks_id_pk, so only ks_name, "01" to
    ''' "04", tells them apart.
    ''' </summary>
    Public Function Get_Kase_DataTable() As DataTable

        Dim Dtable_KASE As DataTable
        Dtable_KASE = New DataTable

        Dtable_KASE.Columns.Add("ks_id_pk", Type.GetType("System.Int32"))
        Dtable_KASE.Columns.Add("ks_name", Type.GetType("System.String"))
        Dtable_KASE.Columns.Add("ks_description", Type.GetType("System.String"))

        '.................................................

        Dtable_KASE.Rows.Add(-1, "01", "Glavna blagajna u objektu")
        Dtable_KASE.Rows.Add(-1, "02", "Druga blagajna u objektu")
        Dtable_KASE.Rows.Add(-1, "03", "Treća blagajna u objektu")
        Dtable_KASE.Rows.Add(-1, "04", "Pomoćna blagajna za vikend")

        Return Dtable_KASE



    End Function

    ''' <summary>
    ''' SIMU_ID 101 to 107 is the only column that is unique across the rows. gpdv_type follows the
    ''' 1–4 grouping noted below, and only type 1 carries non-zero rates (0, 5, 10 and 25). Types 2
    ''' to 4 have a 0 rate and put their explanation in gpdv_text_porezne_obveze instead.
    ''' </summary>
    Public Function Get_PDV_Grupe_DataTable() As DataTable

        Dim Dtable_GRUPE_PDV As DataTable
        Dtable_GRUPE_PDV = New DataTable

        Dtable_GRUPE_PDV.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))

        Dtable_GRUPE_PDV.Columns.Add("gpdv_id_pk", Type.GetType("System.Int32"))
        Dtable_GRUPE_PDV.Columns.Add("gpdv_type", Type.GetType("System.Int32"))
        Dtable_GRUPE_PDV.Columns.Add("gpdv_name", Type.GetType("System.String"))
        Dtable_GRUPE_PDV.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))
        Dtable_GRUPE_PDV.Columns.Add("gpdv_text_porezne_obveze", Type.GetType("System.String"))

        ' 1.PDV (0%),2.OSLOBOĐENJE,3.IZVOZ,4.PROLAZNA STAVKA

        '1.grupa
        Dtable_GRUPE_PDV.Rows.Add(101, -1, 1, "PDV (0%)", 0, "")
        Dtable_GRUPE_PDV.Rows.Add(102, -1, 1, "PDV (5%)", 5, "")
        Dtable_GRUPE_PDV.Rows.Add(103, -1, 1, "PDV (10%)", 10, "")
        Dtable_GRUPE_PDV.Rows.Add(104, -1, 1, "PDV (25%)", 25, "")

        '2.grupa
        Dtable_GRUPE_PDV.Rows.Add(105, -1, 2, "OSLOBOĐENJE", 0, "Oslobođeno plaćanja PDV-a pri isporuci dobara i usluga u skladu s odredbom članka 13.točka 4.dodatka A.")

        '3.grupa
        Dtable_GRUPE_PDV.Rows.Add(106, -1, 3, "NE PODLIJEŽE", 0, "Izvoz u treće zemlje oslobođeno plaćanja PDV-a prema članku 45. stavak 1 Zakona o PDV-u.")

        '4.grupa
        Dtable_GRUPE_PDV.Rows.Add(107, -1, 4, "PROLAZNA STAVKA", 0, "Turistička pristojba uključena u cijenu usluge.")

        Return Dtable_GRUPE_PDV


    End Function

    ''' <summary>
    ''' Fourteen groups with SIMU_ID 201 to 214 and an order index of 1 to 14 that matches the row
    ''' order. ga_order_index is declared as String, so the integer arguments are stored as their
    ''' text form, for example "1".
    ''' </summary>
    Public Function Get_Grupe_Artikala_DataTable() As DataTable

        Dim Dtable_GRUPE_ARTIKALA As DataTable
        Dtable_GRUPE_ARTIKALA = New DataTable

        Dtable_GRUPE_ARTIKALA.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))

        Dtable_GRUPE_ARTIKALA.Columns.Add("ga_id_pk", Type.GetType("System.Int32"))
        Dtable_GRUPE_ARTIKALA.Columns.Add("ga_name", Type.GetType("System.String"))
        Dtable_GRUPE_ARTIKALA.Columns.Add("ga_order_index", Type.GetType("System.String"))

        Dtable_GRUPE_ARTIKALA.Rows.Add(201, -1, "TISAK", 1)
        Dtable_GRUPE_ARTIKALA.Rows.Add(202, -1, "GRICKALICE", 2)
        Dtable_GRUPE_ARTIKALA.Rows.Add(203, -1, "CIGARETE", 3)
        Dtable_GRUPE_ARTIKALA.Rows.Add(204, -1, "PECIVO", 4)
        Dtable_GRUPE_ARTIKALA.Rows.Add(205, -1, "BEZALK.PIĆA", 5)
        Dtable_GRUPE_ARTIKALA.Rows.Add(206, -1, "ALK.PIĆA", 6)
        Dtable_GRUPE_ARTIKALA.Rows.Add(207, -1, "KNJIGE", 7)
        Dtable_GRUPE_ARTIKALA.Rows.Add(208, -1, "KOZMETIKA", 8)
        Dtable_GRUPE_ARTIKALA.Rows.Add(209, -1, "TEHNIKA", 9)
        Dtable_GRUPE_ARTIKALA.Rows.Add(210, -1, "HRANA", 10)
        Dtable_GRUPE_ARTIKALA.Rows.Add(211, -1, "DJEČJI ASORT.", 11)

        Dtable_GRUPE_ARTIKALA.Rows.Add(212, -1, "KUĆNE POTR.", 12)
        Dtable_GRUPE_ARTIKALA.Rows.Add(213, -1, "USLUGE", 13)

        Dtable_GRUPE_ARTIKALA.Rows.Add(214, -1, "OSTALO", 14)

        Return Dtable_GRUPE_ARTIKALA


    End Function

    ''' <summary>
    ''' Lists the same fourteen names in the same order as the article groups. Each SIMU_ID is 50
    ''' higher than the matching article group's, for example TISAK 201 → 251. Every group is
    ''' active.
    ''' </summary>
    Public Function Get_Grupe_TouchScreen_DataTable() As DataTable

        Dim Dtable_GRUPE_TOUCH_SCREEN As DataTable
        Dtable_GRUPE_TOUCH_SCREEN = New DataTable

        Dtable_GRUPE_TOUCH_SCREEN.Columns.Add("SIMU_ID", Type.GetType("System.Int32"))


        Dtable_GRUPE_TOUCH_SCREEN.Columns.Add("gt_id_pk", Type.GetType("System.Int32"))
        Dtable_GRUPE_TOUCH_SCREEN.Columns.Add("gt_name", Type.GetType("System.String"))
        Dtable_GRUPE_TOUCH_SCREEN.Columns.Add("gt_active", Type.GetType("System.Boolean"))
        Dtable_GRUPE_TOUCH_SCREEN.Columns.Add("gt_order_index", Type.GetType("System.Int32"))
        Dtable_GRUPE_TOUCH_SCREEN.Columns.Add("gt_color_index", Type.GetType("System.Int32"))


        ' gt_color_index values are not unique: 1 is used by TISAK, USLUGE and OSTALO. The other
        ' groups step through larger indexes, up to 24.
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(251, -1, "TISAK", True, 1, 1)
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(252, -1, "GRICKALICE", True, 2, 3)
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(253, -1, "CIGARETE", True, 3, 5)
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(254, -1, "PECIVO", True, 4, 7)
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(255, -1, "BEZALK.PIĆA", True, 5, 8)
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(256, -1, "ALK.PIĆA", True, 6, 9)
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(257, -1, "KNJIGE", True, 7, 11)
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(258, -1, "KOZMETIKA", True, 8, 13)
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(259, -1, "TEHNIKA", True, 9, 15)
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(260, -1, "HRANA", True, 10, 17)
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(261, -1, "DJEČJI ASORT.", True, 11, 19)

        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(262, -1, "KUĆNE POTR.", True, 12, 24)
        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(263, -1, "USLUGE", True, 13, 1)

        Dtable_GRUPE_TOUCH_SCREEN.Rows.Add(264, -1, "OSTALO", True, 14, 1)

        Return Dtable_GRUPE_TOUCH_SCREEN


    End Function

#End Region




End Class
