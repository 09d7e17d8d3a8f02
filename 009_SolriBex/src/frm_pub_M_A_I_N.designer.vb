<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pub_M_A_I_N
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pub_M_A_I_N))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem_OSNOVNO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_Spajanje = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_Odspajanje = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_OsvjeziPodatke = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_ALATI_EDITIRANJE_REMOTE_BLAGAJNI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_ALATI_AZURIRANJE_LISTE_BAZA_PODATAKA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_UNOS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_DODAVANJE_ARTIKLI_EXCEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_DODAVANJE_SIROVINE_EXCEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_DODAVANJE_NORMATIVI_EXCEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_DODAVANJE_KONOBARI_EXCEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_DODAVANJE_DOBAVLJACI_EXCEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_DODAVANJE_TVRTKE_EXCEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_DODAVANJE_STOLOVI_EXCEL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_AKCIJE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_ARTIKALA_SIROVINA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_SELECT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_ALL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_AKCIJE_POCETNI_BROJ_RACUNA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_AKCIJE_SKLADISTE_EXTERNE_BAZE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_AKCIJE_SQL_PROCEDURE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_AKCIJE_AZURIRANJE_BAZE_PODATAKA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_AKCIJE_TEST_RACUNA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProvjeraUIDDPodatakaZaRačuneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProvjeraTipaFiskalizacijeZaRačuneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.IzmjenaTipaFiskalizacijeZaRačuneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IzmjenaUIDDPodatakaZaRačuneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_TESTNI_PODACI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_TEST_BAZA_PODATAKA_OSNOVNA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_TEST_BAZA_PODATAKA_PROSIRENA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_TEST_SKLADISTE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_TEST_RACUNI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_IZLAZ = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lab_CONNECTION_STRING = New System.Windows.Forms.Label()
        Me.lbl_DB_static = New System.Windows.Forms.Label()
        Me.lab_LOGIN_IS_LOGGED = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.OpenFileDialog_Main = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog_XML = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.MenuStrip1.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_OSNOVNO, Me.AlatiToolStripMenuItem, Me.ToolStripMenuItem_UNOS, Me.ToolStripMenuItem_AKCIJE, Me.ToolStripMenuItem_TESTNI_PODACI, Me.ToolStripMenuItem_IZLAZ})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(904, 25)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem_OSNOVNO
        '
        Me.ToolStripMenuItem_OSNOVNO.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_Spajanje, Me.ToolStripMenuItem_Odspajanje, Me.ToolStripMenuItem_OsvjeziPodatke})
        Me.ToolStripMenuItem_OSNOVNO.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem_OSNOVNO.Name = "ToolStripMenuItem_OSNOVNO"
        Me.ToolStripMenuItem_OSNOVNO.Size = New System.Drawing.Size(137, 21)
        Me.ToolStripMenuItem_OSNOVNO.Text = "Baza podataka"
        '
        'ToolStripMenuItem_Spajanje
        '
        Me.ToolStripMenuItem_Spajanje.Name = "ToolStripMenuItem_Spajanje"
        Me.ToolStripMenuItem_Spajanje.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripMenuItem_Spajanje.Text = "Spajanje"
        '
        'ToolStripMenuItem_Odspajanje
        '
        Me.ToolStripMenuItem_Odspajanje.Name = "ToolStripMenuItem_Odspajanje"
        Me.ToolStripMenuItem_Odspajanje.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripMenuItem_Odspajanje.Text = "Odspajanje"
        '
        'ToolStripMenuItem_OsvjeziPodatke
        '
        Me.ToolStripMenuItem_OsvjeziPodatke.Name = "ToolStripMenuItem_OsvjeziPodatke"
        Me.ToolStripMenuItem_OsvjeziPodatke.Size = New System.Drawing.Size(211, 22)
        Me.ToolStripMenuItem_OsvjeziPodatke.Text = "Osvježi podatke"
        '
        'AlatiToolStripMenuItem
        '
        Me.AlatiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_ALATI_EDITIRANJE_REMOTE_BLAGAJNI, Me.ToolStripMenuItem_ALATI_AZURIRANJE_LISTE_BAZA_PODATAKA})
        Me.AlatiToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AlatiToolStripMenuItem.Name = "AlatiToolStripMenuItem"
        Me.AlatiToolStripMenuItem.Size = New System.Drawing.Size(65, 21)
        Me.AlatiToolStripMenuItem.Text = "Alati"
        '
        'ToolStripMenuItem_ALATI_EDITIRANJE_REMOTE_BLAGAJNI
        '
        Me.ToolStripMenuItem_ALATI_EDITIRANJE_REMOTE_BLAGAJNI.Name = "ToolStripMenuItem_ALATI_EDITIRANJE_REMOTE_BLAGAJNI"
        Me.ToolStripMenuItem_ALATI_EDITIRANJE_REMOTE_BLAGAJNI.Size = New System.Drawing.Size(364, 22)
        Me.ToolStripMenuItem_ALATI_EDITIRANJE_REMOTE_BLAGAJNI.Text = "Editiranje liste Remote Blagajni"
        '
        'ToolStripMenuItem_ALATI_AZURIRANJE_LISTE_BAZA_PODATAKA
        '
        Me.ToolStripMenuItem_ALATI_AZURIRANJE_LISTE_BAZA_PODATAKA.Name = "ToolStripMenuItem_ALATI_AZURIRANJE_LISTE_BAZA_PODATAKA"
        Me.ToolStripMenuItem_ALATI_AZURIRANJE_LISTE_BAZA_PODATAKA.Size = New System.Drawing.Size(364, 22)
        Me.ToolStripMenuItem_ALATI_AZURIRANJE_LISTE_BAZA_PODATAKA.Text = "Ažuriranje liste baza podataka"
        '
        'ToolStripMenuItem_UNOS
        '
        Me.ToolStripMenuItem_UNOS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_DODAVANJE_ARTIKLI_EXCEL, Me.ToolStripMenuItem_DODAVANJE_SIROVINE_EXCEL, Me.ToolStripMenuItem_DODAVANJE_NORMATIVI_EXCEL, Me.ToolStripMenuItem_DODAVANJE_KONOBARI_EXCEL, Me.ToolStripMenuItem_DODAVANJE_DOBAVLJACI_EXCEL, Me.ToolStripMenuItem_DODAVANJE_TVRTKE_EXCEL, Me.ToolStripSeparator3, Me.ToolStripMenuItem_DODAVANJE_STOLOVI_EXCEL, Me.ToolStripSeparator6})
        Me.ToolStripMenuItem_UNOS.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem_UNOS.Name = "ToolStripMenuItem_UNOS"
        Me.ToolStripMenuItem_UNOS.Size = New System.Drawing.Size(56, 21)
        Me.ToolStripMenuItem_UNOS.Text = "Unos"
        '
        'ToolStripMenuItem_DODAVANJE_ARTIKLI_EXCEL
        '
        Me.ToolStripMenuItem_DODAVANJE_ARTIKLI_EXCEL.Name = "ToolStripMenuItem_DODAVANJE_ARTIKLI_EXCEL"
        Me.ToolStripMenuItem_DODAVANJE_ARTIKLI_EXCEL.Size = New System.Drawing.Size(310, 22)
        Me.ToolStripMenuItem_DODAVANJE_ARTIKLI_EXCEL.Text = "Unos artikala iz excel-a"
        '
        'ToolStripMenuItem_DODAVANJE_SIROVINE_EXCEL
        '
        Me.ToolStripMenuItem_DODAVANJE_SIROVINE_EXCEL.Name = "ToolStripMenuItem_DODAVANJE_SIROVINE_EXCEL"
        Me.ToolStripMenuItem_DODAVANJE_SIROVINE_EXCEL.Size = New System.Drawing.Size(310, 22)
        Me.ToolStripMenuItem_DODAVANJE_SIROVINE_EXCEL.Text = "Unos sirovina iz excel-a"
        '
        'ToolStripMenuItem_DODAVANJE_NORMATIVI_EXCEL
        '
        Me.ToolStripMenuItem_DODAVANJE_NORMATIVI_EXCEL.Name = "ToolStripMenuItem_DODAVANJE_NORMATIVI_EXCEL"
        Me.ToolStripMenuItem_DODAVANJE_NORMATIVI_EXCEL.Size = New System.Drawing.Size(310, 22)
        Me.ToolStripMenuItem_DODAVANJE_NORMATIVI_EXCEL.Text = "Unos normativa iz excel-a"
        '
        'ToolStripMenuItem_DODAVANJE_KONOBARI_EXCEL
        '
        Me.ToolStripMenuItem_DODAVANJE_KONOBARI_EXCEL.Name = "ToolStripMenuItem_DODAVANJE_KONOBARI_EXCEL"
        Me.ToolStripMenuItem_DODAVANJE_KONOBARI_EXCEL.Size = New System.Drawing.Size(310, 22)
        Me.ToolStripMenuItem_DODAVANJE_KONOBARI_EXCEL.Text = "Unos konobara iz excel-a"
        '
        'ToolStripMenuItem_DODAVANJE_DOBAVLJACI_EXCEL
        '
        Me.ToolStripMenuItem_DODAVANJE_DOBAVLJACI_EXCEL.Name = "ToolStripMenuItem_DODAVANJE_DOBAVLJACI_EXCEL"
        Me.ToolStripMenuItem_DODAVANJE_DOBAVLJACI_EXCEL.Size = New System.Drawing.Size(310, 22)
        Me.ToolStripMenuItem_DODAVANJE_DOBAVLJACI_EXCEL.Text = "Unos dobavljača iz excel-a"
        '
        'ToolStripMenuItem_DODAVANJE_TVRTKE_EXCEL
        '
        Me.ToolStripMenuItem_DODAVANJE_TVRTKE_EXCEL.Name = "ToolStripMenuItem_DODAVANJE_TVRTKE_EXCEL"
        Me.ToolStripMenuItem_DODAVANJE_TVRTKE_EXCEL.Size = New System.Drawing.Size(310, 22)
        Me.ToolStripMenuItem_DODAVANJE_TVRTKE_EXCEL.Text = "Unos tvrtki iz excel-a"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(307, 6)
        '
        'ToolStripMenuItem_DODAVANJE_STOLOVI_EXCEL
        '
        Me.ToolStripMenuItem_DODAVANJE_STOLOVI_EXCEL.Name = "ToolStripMenuItem_DODAVANJE_STOLOVI_EXCEL"
        Me.ToolStripMenuItem_DODAVANJE_STOLOVI_EXCEL.Size = New System.Drawing.Size(310, 22)
        Me.ToolStripMenuItem_DODAVANJE_STOLOVI_EXCEL.Text = "Unos stolova"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(307, 6)
        '
        'ToolStripMenuItem_AKCIJE
        '
        Me.ToolStripMenuItem_AKCIJE.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_AKCIJE_BRISANJE_ARTIKALA_SIROVINA, Me.ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_SELECT, Me.ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_ALL, Me.ToolStripSeparator7, Me.ToolStripMenuItem_AKCIJE_POCETNI_BROJ_RACUNA, Me.ToolStripSeparator8, Me.ToolStripMenuItem_AKCIJE_SKLADISTE_EXTERNE_BAZE, Me.ToolStripSeparator1, Me.ToolStripMenuItem_AKCIJE_SQL_PROCEDURE, Me.ToolStripSeparator4, Me.ToolStripMenuItem_AKCIJE_AZURIRANJE_BAZE_PODATAKA, Me.ToolStripSeparator2, Me.ToolStripMenuItem_AKCIJE_TEST_RACUNA, Me.ToolStripSeparator5, Me.ProvjeraTipaFiskalizacijeZaRačuneToolStripMenuItem, Me.IzmjenaTipaFiskalizacijeZaRačuneToolStripMenuItem, Me.ToolStripSeparator9, Me.ProvjeraUIDDPodatakaZaRačuneToolStripMenuItem, Me.IzmjenaUIDDPodatakaZaRačuneToolStripMenuItem})
        Me.ToolStripMenuItem_AKCIJE.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem_AKCIJE.Name = "ToolStripMenuItem_AKCIJE"
        Me.ToolStripMenuItem_AKCIJE.Size = New System.Drawing.Size(74, 21)
        Me.ToolStripMenuItem_AKCIJE.Text = "Akcije"
        '
        'ToolStripMenuItem_AKCIJE_BRISANJE_ARTIKALA_SIROVINA
        '
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_ARTIKALA_SIROVINA.Name = "ToolStripMenuItem_AKCIJE_BRISANJE_ARTIKALA_SIROVINA"
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_ARTIKALA_SIROVINA.Size = New System.Drawing.Size(490, 22)
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_ARTIKALA_SIROVINA.Text = "Brisanje artikala, sirovina, normativa i grupa"
        '
        'ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_SELECT
        '
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_SELECT.Name = "ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_SELECT"
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_SELECT.Size = New System.Drawing.Size(490, 22)
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_SELECT.Text = "Brisanje odabranih tablica baze"
        '
        'ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_ALL
        '
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_ALL.Name = "ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_ALL"
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_ALL.Size = New System.Drawing.Size(490, 22)
        Me.ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_ALL.Text = "Brisanje svih tablica baze"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(487, 6)
        '
        'ToolStripMenuItem_AKCIJE_POCETNI_BROJ_RACUNA
        '
        Me.ToolStripMenuItem_AKCIJE_POCETNI_BROJ_RACUNA.Name = "ToolStripMenuItem_AKCIJE_POCETNI_BROJ_RACUNA"
        Me.ToolStripMenuItem_AKCIJE_POCETNI_BROJ_RACUNA.Size = New System.Drawing.Size(490, 22)
        Me.ToolStripMenuItem_AKCIJE_POCETNI_BROJ_RACUNA.Text = "Početni broj računa"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(487, 6)
        '
        'ToolStripMenuItem_AKCIJE_SKLADISTE_EXTERNE_BAZE
        '
        Me.ToolStripMenuItem_AKCIJE_SKLADISTE_EXTERNE_BAZE.Name = "ToolStripMenuItem_AKCIJE_SKLADISTE_EXTERNE_BAZE"
        Me.ToolStripMenuItem_AKCIJE_SKLADISTE_EXTERNE_BAZE.Size = New System.Drawing.Size(490, 22)
        Me.ToolStripMenuItem_AKCIJE_SKLADISTE_EXTERNE_BAZE.Text = "Stanje skladišta eksterne baze"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(487, 6)
        '
        'ToolStripMenuItem_AKCIJE_SQL_PROCEDURE
        '
        Me.ToolStripMenuItem_AKCIJE_SQL_PROCEDURE.Name = "ToolStripMenuItem_AKCIJE_SQL_PROCEDURE"
        Me.ToolStripMenuItem_AKCIJE_SQL_PROCEDURE.Size = New System.Drawing.Size(490, 22)
        Me.ToolStripMenuItem_AKCIJE_SQL_PROCEDURE.Text = "SQL procedure"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(487, 6)
        '
        'ToolStripMenuItem_AKCIJE_AZURIRANJE_BAZE_PODATAKA
        '
        Me.ToolStripMenuItem_AKCIJE_AZURIRANJE_BAZE_PODATAKA.Name = "ToolStripMenuItem_AKCIJE_AZURIRANJE_BAZE_PODATAKA"
        Me.ToolStripMenuItem_AKCIJE_AZURIRANJE_BAZE_PODATAKA.Size = New System.Drawing.Size(490, 22)
        Me.ToolStripMenuItem_AKCIJE_AZURIRANJE_BAZE_PODATAKA.Text = "Ažuriranje trenutne baze podataka"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(487, 6)
        '
        'ToolStripMenuItem_AKCIJE_TEST_RACUNA
        '
        Me.ToolStripMenuItem_AKCIJE_TEST_RACUNA.Name = "ToolStripMenuItem_AKCIJE_TEST_RACUNA"
        Me.ToolStripMenuItem_AKCIJE_TEST_RACUNA.Size = New System.Drawing.Size(490, 22)
        Me.ToolStripMenuItem_AKCIJE_TEST_RACUNA.Text = "Test ispravnosti računa"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(487, 6)
        '
        'ProvjeraUIDDPodatakaZaRačuneToolStripMenuItem
        '
        Me.ProvjeraUIDDPodatakaZaRačuneToolStripMenuItem.Name = "ProvjeraUIDDPodatakaZaRačuneToolStripMenuItem"
        Me.ProvjeraUIDDPodatakaZaRačuneToolStripMenuItem.Size = New System.Drawing.Size(490, 22)
        Me.ProvjeraUIDDPodatakaZaRačuneToolStripMenuItem.Text = "Provjera UIDD podataka za račune"
        '
        'ProvjeraTipaFiskalizacijeZaRačuneToolStripMenuItem
        '
        Me.ProvjeraTipaFiskalizacijeZaRačuneToolStripMenuItem.Name = "ProvjeraTipaFiskalizacijeZaRačuneToolStripMenuItem"
        Me.ProvjeraTipaFiskalizacijeZaRačuneToolStripMenuItem.Size = New System.Drawing.Size(490, 22)
        Me.ProvjeraTipaFiskalizacijeZaRačuneToolStripMenuItem.Text = "Provjera Tipa Fiskalizacije za račune"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(487, 6)
        '
        'IzmjenaTipaFiskalizacijeZaRačuneToolStripMenuItem
        '
        Me.IzmjenaTipaFiskalizacijeZaRačuneToolStripMenuItem.Name = "IzmjenaTipaFiskalizacijeZaRačuneToolStripMenuItem"
        Me.IzmjenaTipaFiskalizacijeZaRačuneToolStripMenuItem.Size = New System.Drawing.Size(490, 22)
        Me.IzmjenaTipaFiskalizacijeZaRačuneToolStripMenuItem.Text = "Izmjena Tipa Fiskalizacije za račune"
        '
        'IzmjenaUIDDPodatakaZaRačuneToolStripMenuItem
        '
        Me.IzmjenaUIDDPodatakaZaRačuneToolStripMenuItem.Name = "IzmjenaUIDDPodatakaZaRačuneToolStripMenuItem"
        Me.IzmjenaUIDDPodatakaZaRačuneToolStripMenuItem.Size = New System.Drawing.Size(490, 22)
        Me.IzmjenaUIDDPodatakaZaRačuneToolStripMenuItem.Text = "Izmjena UIDD podataka za račune"
        '
        'ToolStripMenuItem_TESTNI_PODACI
        '
        Me.ToolStripMenuItem_TESTNI_PODACI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_TEST_BAZA_PODATAKA_OSNOVNA, Me.ToolStripMenuItem_TEST_BAZA_PODATAKA_PROSIRENA, Me.ToolStripSeparator13, Me.ToolStripMenuItem_TEST_SKLADISTE, Me.ToolStripSeparator19, Me.ToolStripMenuItem_TEST_RACUNI})
        Me.ToolStripMenuItem_TESTNI_PODACI.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem_TESTNI_PODACI.Name = "ToolStripMenuItem_TESTNI_PODACI"
        Me.ToolStripMenuItem_TESTNI_PODACI.Size = New System.Drawing.Size(137, 21)
        Me.ToolStripMenuItem_TESTNI_PODACI.Text = "Testni podaci"
        '
        'ToolStripMenuItem_TEST_BAZA_PODATAKA_OSNOVNA
        '
        Me.ToolStripMenuItem_TEST_BAZA_PODATAKA_OSNOVNA.Name = "ToolStripMenuItem_TEST_BAZA_PODATAKA_OSNOVNA"
        Me.ToolStripMenuItem_TEST_BAZA_PODATAKA_OSNOVNA.Size = New System.Drawing.Size(571, 22)
        Me.ToolStripMenuItem_TEST_BAZA_PODATAKA_OSNOVNA.Text = "Kreiranje testne baze podataka - OSNOVNA"
        '
        'ToolStripMenuItem_TEST_BAZA_PODATAKA_PROSIRENA
        '
        Me.ToolStripMenuItem_TEST_BAZA_PODATAKA_PROSIRENA.Name = "ToolStripMenuItem_TEST_BAZA_PODATAKA_PROSIRENA"
        Me.ToolStripMenuItem_TEST_BAZA_PODATAKA_PROSIRENA.Size = New System.Drawing.Size(571, 22)
        Me.ToolStripMenuItem_TEST_BAZA_PODATAKA_PROSIRENA.Text = "Kreiranje testne baze podataka - PROŠIRENA"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(568, 6)
        '
        'ToolStripMenuItem_TEST_SKLADISTE
        '
        Me.ToolStripMenuItem_TEST_SKLADISTE.Name = "ToolStripMenuItem_TEST_SKLADISTE"
        Me.ToolStripMenuItem_TEST_SKLADISTE.Size = New System.Drawing.Size(571, 22)
        Me.ToolStripMenuItem_TEST_SKLADISTE.Text = "Kreiranje testnog skladišta"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(568, 6)
        '
        'ToolStripMenuItem_TEST_RACUNI
        '
        Me.ToolStripMenuItem_TEST_RACUNI.Name = "ToolStripMenuItem_TEST_RACUNI"
        Me.ToolStripMenuItem_TEST_RACUNI.Size = New System.Drawing.Size(571, 22)
        Me.ToolStripMenuItem_TEST_RACUNI.Text = "Kreiranje testnih računa, narudžbi, konzmacija i ponuda"
        '
        'ToolStripMenuItem_IZLAZ
        '
        Me.ToolStripMenuItem_IZLAZ.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem_IZLAZ.Name = "ToolStripMenuItem_IZLAZ"
        Me.ToolStripMenuItem_IZLAZ.Size = New System.Drawing.Size(65, 21)
        Me.ToolStripMenuItem_IZLAZ.Text = "Izlaz"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lab_CONNECTION_STRING)
        Me.Panel2.Controls.Add(Me.lbl_DB_static)
        Me.Panel2.Controls.Add(Me.lab_LOGIN_IS_LOGGED)
        Me.Panel2.Controls.Add(Me.Label52)
        Me.Panel2.Location = New System.Drawing.Point(6, 621)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(894, 26)
        Me.Panel2.TabIndex = 0
        '
        'lab_CONNECTION_STRING
        '
        Me.lab_CONNECTION_STRING.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_CONNECTION_STRING.AutoEllipsis = True
        Me.lab_CONNECTION_STRING.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_CONNECTION_STRING.Location = New System.Drawing.Point(330, 3)
        Me.lab_CONNECTION_STRING.Name = "lab_CONNECTION_STRING"
        Me.lab_CONNECTION_STRING.Size = New System.Drawing.Size(546, 16)
        Me.lab_CONNECTION_STRING.TabIndex = 3
        Me.lab_CONNECTION_STRING.Text = "DB address goes here"
        '
        'lbl_DB_static
        '
        Me.lbl_DB_static.Location = New System.Drawing.Point(204, 3)
        Me.lbl_DB_static.Name = "lbl_DB_static"
        Me.lbl_DB_static.Size = New System.Drawing.Size(125, 16)
        Me.lbl_DB_static.TabIndex = 2
        Me.lbl_DB_static.Text = "Baza podataka:"
        Me.lbl_DB_static.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lab_LOGIN_IS_LOGGED
        '
        Me.lab_LOGIN_IS_LOGGED.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_LOGIN_IS_LOGGED.ForeColor = System.Drawing.Color.PaleGreen
        Me.lab_LOGIN_IS_LOGGED.Location = New System.Drawing.Point(106, 3)
        Me.lab_LOGIN_IS_LOGGED.Name = "lab_LOGIN_IS_LOGGED"
        Me.lab_LOGIN_IS_LOGGED.Size = New System.Drawing.Size(92, 16)
        Me.lab_LOGIN_IS_LOGGED.TabIndex = 1
        Me.lab_LOGIN_IS_LOGGED.Text = "Odspojeno"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(4, 3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(101, 16)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Stanje veze:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.BackColor = System.Drawing.Color.Black
        Me.PanelMain.ForeColor = System.Drawing.Color.White
        Me.PanelMain.Location = New System.Drawing.Point(0, 25)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(905, 595)
        Me.PanelMain.TabIndex = 1
        '
        'OpenFileDialog_Main
        '
        Me.OpenFileDialog_Main.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog_XML
        '
        Me.OpenFileDialog_XML.FileName = "OpenFileDialog1"
        '
        'frm_pub_M_A_I_N
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(904, 652)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(920, 690)
        Me.Name = "frm_pub_M_A_I_N"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pritario POS utility"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem_OSNOVNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_Spajanje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_Odspajanje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lab_CONNECTION_STRING As System.Windows.Forms.Label
    Friend WithEvents lbl_DB_static As System.Windows.Forms.Label
    Friend WithEvents lab_LOGIN_IS_LOGGED As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem_UNOS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents ToolStripMenuItem_IZLAZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_DODAVANJE_ARTIKLI_EXCEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_OsvjeziPodatke As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_DODAVANJE_STOLOVI_EXCEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_DODAVANJE_SIROVINE_EXCEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_TESTNI_PODACI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_TEST_BAZA_PODATAKA_OSNOVNA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog_Main As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripMenuItem_DODAVANJE_DOBAVLJACI_EXCEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_DODAVANJE_NORMATIVI_EXCEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_DODAVANJE_KONOBARI_EXCEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_DODAVANJE_TVRTKE_EXCEL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_AKCIJE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_SELECT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_AKCIJE_BRISANJE_TABLICA_ALL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_AKCIJE_SQL_PROCEDURE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_AKCIJE_POCETNI_BROJ_RACUNA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_AKCIJE_SKLADISTE_EXTERNE_BAZE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_AKCIJE_TEST_RACUNA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_TEST_SKLADISTE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_TEST_RACUNI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileDialog_XML As System.Windows.Forms.OpenFileDialog
    Friend WithEvents AlatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_ALATI_EDITIRANJE_REMOTE_BLAGAJNI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_TEST_BAZA_PODATAKA_PROSIRENA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_AKCIJE_AZURIRANJE_BAZE_PODATAKA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_ALATI_AZURIRANJE_LISTE_BAZA_PODATAKA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_AKCIJE_BRISANJE_ARTIKALA_SIROVINA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProvjeraUIDDPodatakaZaRačuneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProvjeraTipaFiskalizacijeZaRačuneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IzmjenaTipaFiskalizacijeZaRačuneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IzmjenaUIDDPodatakaZaRačuneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
