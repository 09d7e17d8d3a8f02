<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Osnovno_KONOBARI_Item
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_KONOBARI_Item))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txt_name = New System.Windows.Forms.TextBox()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.lbl_Stat1 = New System.Windows.Forms.Label()
        Me.txt_password = New System.Windows.Forms.TextBox()
        Me.lbl_password = New System.Windows.Forms.Label()
        Me.lbl_Stat2 = New System.Windows.Forms.Label()
        Me.lbl_address = New System.Windows.Forms.Label()
        Me.lbl_Stat3 = New System.Windows.Forms.Label()
        Me.lbl_place = New System.Windows.Forms.Label()
        Me.lbl_Stat4 = New System.Windows.Forms.Label()
        Me.lbl_tel1 = New System.Windows.Forms.Label()
        Me.lbl_Stat5 = New System.Windows.Forms.Label()
        Me.lbl_tel2 = New System.Windows.Forms.Label()
        Me.lbl_Stat6 = New System.Windows.Forms.Label()
        Me.lbl_Stat7 = New System.Windows.Forms.Label()
        Me.lbl_note = New System.Windows.Forms.Label()
        Me.lbl_Stat8 = New System.Windows.Forms.Label()
        Me.lbl_Stat9 = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_dateStart = New System.Windows.Forms.Label()
        Me.lbl_dateEnd = New System.Windows.Forms.Label()
        Me.txt_note = New System.Windows.Forms.TextBox()
        Me.txt_tel2 = New System.Windows.Forms.TextBox()
        Me.txt_tel1 = New System.Windows.Forms.TextBox()
        Me.txt_place = New System.Windows.Forms.TextBox()
        Me.txt_address = New System.Windows.Forms.TextBox()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraCalCombo_Datum_START = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraCalendarInfoMain_START = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLookMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraCalCombo_Datum_END = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraCalendarInfoMain_END = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraButton_Date_Start = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Date_End = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Date_End_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Date_Start_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.txt_card_code = New System.Windows.Forms.TextBox()
        Me.lbl_Stat10 = New System.Windows.Forms.Label()
        Me.lbl_card_code = New System.Windows.Forms.Label()
        Me.txt_oib = New System.Windows.Forms.TextBox()
        Me.lbl_Stat11 = New System.Windows.Forms.Label()
        Me.lbl_oib = New System.Windows.Forms.Label()
        Me.lbl_Stat12 = New System.Windows.Forms.Label()
        Me.txt_oznaka = New System.Windows.Forms.TextBox()
        Me.lbl_oznaka = New System.Windows.Forms.Label()
        Me.txt_status = New System.Windows.Forms.TextBox()
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.lbl_Stat13 = New System.Windows.Forms.Label()
        Me.btn_status_Konobar = New Infragistics.Win.Misc.UltraButton()
        Me.btn_status_Voditelj = New Infragistics.Win.Misc.UltraButton()
        Me.txt_aktivan = New System.Windows.Forms.TextBox()
        Me.UltraButton_aktivan_NE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_aktivan_DA = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_Stat14 = New System.Windows.Forms.Label()
        Me.lbl_aktivan = New System.Windows.Forms.Label()
        CType(Me.UltraCalCombo_Datum_START, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalCombo_Datum_END, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt_name
        '
        Me.txt_name.BackColor = System.Drawing.Color.White
        Me.txt_name.ForeColor = System.Drawing.Color.Black
        Me.txt_name.Location = New System.Drawing.Point(204, 17)
        Me.txt_name.MaxLength = 30
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(400, 30)
        Me.txt_name.TabIndex = 1
        Me.txt_name.Visible = False
        '
        'lbl_name
        '
        Me.lbl_name.AutoEllipsis = True
        Me.lbl_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_name.Location = New System.Drawing.Point(203, 16)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(408, 31)
        Me.lbl_name.TabIndex = 2
        Me.lbl_name.Text = "Text goes here"
        '
        'lbl_Stat1
        '
        Me.lbl_Stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat1.Location = New System.Drawing.Point(16, 16)
        Me.lbl_Stat1.Name = "lbl_Stat1"
        Me.lbl_Stat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat1.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat1.TabIndex = 0
        Me.lbl_Stat1.Text = "x Ime i prezime:"
        Me.lbl_Stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_password
        '
        Me.txt_password.BackColor = System.Drawing.Color.White
        Me.txt_password.ForeColor = System.Drawing.Color.Black
        Me.txt_password.Location = New System.Drawing.Point(204, 89)
        Me.txt_password.MaxLength = 10
        Me.txt_password.Name = "txt_password"
        Me.txt_password.Size = New System.Drawing.Size(400, 30)
        Me.txt_password.TabIndex = 7
        Me.txt_password.Visible = False
        '
        'lbl_password
        '
        Me.lbl_password.AutoEllipsis = True
        Me.lbl_password.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_password.Location = New System.Drawing.Point(203, 88)
        Me.lbl_password.Name = "lbl_password"
        Me.lbl_password.Size = New System.Drawing.Size(408, 31)
        Me.lbl_password.TabIndex = 8
        Me.lbl_password.Text = "Text goes here"
        Me.lbl_password.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat2
        '
        Me.lbl_Stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat2.Location = New System.Drawing.Point(16, 88)
        Me.lbl_Stat2.Name = "lbl_Stat2"
        Me.lbl_Stat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat2.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat2.TabIndex = 6
        Me.lbl_Stat2.Text = "x Lozinka za rad:"
        Me.lbl_Stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_address
        '
        Me.lbl_address.AutoEllipsis = True
        Me.lbl_address.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_address.Location = New System.Drawing.Point(203, 196)
        Me.lbl_address.Name = "lbl_address"
        Me.lbl_address.Size = New System.Drawing.Size(408, 31)
        Me.lbl_address.TabIndex = 17
        Me.lbl_address.Text = "Text goes here"
        '
        'lbl_Stat3
        '
        Me.lbl_Stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat3.Location = New System.Drawing.Point(16, 196)
        Me.lbl_Stat3.Name = "lbl_Stat3"
        Me.lbl_Stat3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat3.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat3.TabIndex = 15
        Me.lbl_Stat3.Text = "x Adresa stanovanja:"
        Me.lbl_Stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_place
        '
        Me.lbl_place.AutoEllipsis = True
        Me.lbl_place.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_place.Location = New System.Drawing.Point(203, 232)
        Me.lbl_place.Name = "lbl_place"
        Me.lbl_place.Size = New System.Drawing.Size(408, 31)
        Me.lbl_place.TabIndex = 20
        Me.lbl_place.Text = "Text goes here"
        '
        'lbl_Stat4
        '
        Me.lbl_Stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat4.Location = New System.Drawing.Point(16, 232)
        Me.lbl_Stat4.Name = "lbl_Stat4"
        Me.lbl_Stat4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat4.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat4.TabIndex = 18
        Me.lbl_Stat4.Text = "x Mjesto stanovanja:"
        Me.lbl_Stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tel1
        '
        Me.lbl_tel1.AutoEllipsis = True
        Me.lbl_tel1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tel1.Location = New System.Drawing.Point(203, 268)
        Me.lbl_tel1.Name = "lbl_tel1"
        Me.lbl_tel1.Size = New System.Drawing.Size(408, 31)
        Me.lbl_tel1.TabIndex = 23
        Me.lbl_tel1.Text = "Text goes here"
        Me.lbl_tel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat5
        '
        Me.lbl_Stat5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat5.Location = New System.Drawing.Point(16, 268)
        Me.lbl_Stat5.Name = "lbl_Stat5"
        Me.lbl_Stat5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat5.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat5.TabIndex = 21
        Me.lbl_Stat5.Text = "x Kontakt telefon:"
        Me.lbl_Stat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tel2
        '
        Me.lbl_tel2.AutoEllipsis = True
        Me.lbl_tel2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tel2.Location = New System.Drawing.Point(203, 304)
        Me.lbl_tel2.Name = "lbl_tel2"
        Me.lbl_tel2.Size = New System.Drawing.Size(408, 31)
        Me.lbl_tel2.TabIndex = 26
        Me.lbl_tel2.Text = "Text goes here"
        Me.lbl_tel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat6
        '
        Me.lbl_Stat6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat6.Location = New System.Drawing.Point(16, 304)
        Me.lbl_Stat6.Name = "lbl_Stat6"
        Me.lbl_Stat6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat6.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat6.TabIndex = 24
        Me.lbl_Stat6.Text = "x Kontakt mobitel:"
        Me.lbl_Stat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat7
        '
        Me.lbl_Stat7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat7.Location = New System.Drawing.Point(16, 397)
        Me.lbl_Stat7.Name = "lbl_Stat7"
        Me.lbl_Stat7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat7.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat7.TabIndex = 32
        Me.lbl_Stat7.Text = "x Pocetak rada:"
        Me.lbl_Stat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_note
        '
        Me.lbl_note.AutoEllipsis = True
        Me.lbl_note.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_note.Location = New System.Drawing.Point(203, 526)
        Me.lbl_note.Name = "lbl_note"
        Me.lbl_note.Size = New System.Drawing.Size(408, 51)
        Me.lbl_note.TabIndex = 49
        Me.lbl_note.Text = "Text goes here"
        '
        'lbl_Stat8
        '
        Me.lbl_Stat8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat8.Location = New System.Drawing.Point(16, 437)
        Me.lbl_Stat8.Name = "lbl_Stat8"
        Me.lbl_Stat8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat8.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat8.TabIndex = 37
        Me.lbl_Stat8.Text = "x Završetak rada:"
        Me.lbl_Stat8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat9
        '
        Me.lbl_Stat9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat9.Location = New System.Drawing.Point(16, 526)
        Me.lbl_Stat9.Name = "lbl_Stat9"
        Me.lbl_Stat9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat9.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat9.TabIndex = 47
        Me.lbl_Stat9.Text = "x Zabiljeska:"
        Me.lbl_Stat9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 635)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(618, 26)
        Me.lab_F_options.TabIndex = 50
        Me.lab_F_options.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_dateStart
        '
        Me.lbl_dateStart.AutoEllipsis = True
        Me.lbl_dateStart.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dateStart.Location = New System.Drawing.Point(203, 397)
        Me.lbl_dateStart.Name = "lbl_dateStart"
        Me.lbl_dateStart.Size = New System.Drawing.Size(408, 31)
        Me.lbl_dateStart.TabIndex = 34
        Me.lbl_dateStart.Text = "Text goes here"
        Me.lbl_dateStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dateEnd
        '
        Me.lbl_dateEnd.AutoEllipsis = True
        Me.lbl_dateEnd.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dateEnd.Location = New System.Drawing.Point(203, 437)
        Me.lbl_dateEnd.Name = "lbl_dateEnd"
        Me.lbl_dateEnd.Size = New System.Drawing.Size(408, 31)
        Me.lbl_dateEnd.TabIndex = 39
        Me.lbl_dateEnd.Text = "Text goes here"
        Me.lbl_dateEnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_note
        '
        Me.txt_note.BackColor = System.Drawing.Color.White
        Me.txt_note.ForeColor = System.Drawing.Color.Black
        Me.txt_note.Location = New System.Drawing.Point(204, 527)
        Me.txt_note.MaxLength = 40
        Me.txt_note.Name = "txt_note"
        Me.txt_note.Size = New System.Drawing.Size(400, 30)
        Me.txt_note.TabIndex = 48
        Me.txt_note.Visible = False
        '
        'txt_tel2
        '
        Me.txt_tel2.AcceptsReturn = True
        Me.txt_tel2.BackColor = System.Drawing.Color.White
        Me.txt_tel2.ForeColor = System.Drawing.Color.Black
        Me.txt_tel2.Location = New System.Drawing.Point(204, 305)
        Me.txt_tel2.MaxLength = 15
        Me.txt_tel2.Name = "txt_tel2"
        Me.txt_tel2.Size = New System.Drawing.Size(400, 30)
        Me.txt_tel2.TabIndex = 25
        Me.txt_tel2.Visible = False
        '
        'txt_tel1
        '
        Me.txt_tel1.BackColor = System.Drawing.Color.White
        Me.txt_tel1.ForeColor = System.Drawing.Color.Black
        Me.txt_tel1.Location = New System.Drawing.Point(204, 269)
        Me.txt_tel1.MaxLength = 15
        Me.txt_tel1.Name = "txt_tel1"
        Me.txt_tel1.Size = New System.Drawing.Size(400, 30)
        Me.txt_tel1.TabIndex = 22
        Me.txt_tel1.Visible = False
        '
        'txt_place
        '
        Me.txt_place.BackColor = System.Drawing.Color.White
        Me.txt_place.ForeColor = System.Drawing.Color.Black
        Me.txt_place.Location = New System.Drawing.Point(204, 233)
        Me.txt_place.MaxLength = 30
        Me.txt_place.Name = "txt_place"
        Me.txt_place.Size = New System.Drawing.Size(400, 30)
        Me.txt_place.TabIndex = 19
        Me.txt_place.Visible = False
        '
        'txt_address
        '
        Me.txt_address.BackColor = System.Drawing.Color.White
        Me.txt_address.ForeColor = System.Drawing.Color.Black
        Me.txt_address.Location = New System.Drawing.Point(204, 197)
        Me.txt_address.MaxLength = 30
        Me.txt_address.Name = "txt_address"
        Me.txt_address.Size = New System.Drawing.Size(400, 30)
        Me.txt_address.TabIndex = 16
        Me.txt_address.Visible = False
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance1
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(129, 582)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_down.TabIndex = 52
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(251, 582)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_up.TabIndex = 53
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance5
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(7, 582)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Keyboard.TabIndex = 51
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(495, 582)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Cancel.TabIndex = 55
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(373, 582)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_OK.TabIndex = 54
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCalCombo_Datum_START
        '
        Me.UltraCalCombo_Datum_START.ButtonStyle = CType(10, Infragistics.Win.UIElementButtonStyle)
        Me.UltraCalCombo_Datum_START.CalendarInfo = Me.UltraCalendarInfoMain_START
        Me.UltraCalCombo_Datum_START.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalCombo_Datum_START.DateButtons.Add(DateButton1)
        Me.UltraCalCombo_Datum_START.Format = "dd.MM.yyyy"
        Me.UltraCalCombo_Datum_START.Location = New System.Drawing.Point(204, 398)
        Me.UltraCalCombo_Datum_START.Name = "UltraCalCombo_Datum_START"
        Me.UltraCalCombo_Datum_START.NonAutoSizeHeight = 30
        Me.UltraCalCombo_Datum_START.NullDateLabel = ""
        Me.UltraCalCombo_Datum_START.Size = New System.Drawing.Size(262, 30)
        Me.UltraCalCombo_Datum_START.SpinButtonIncrementValue = 0
        Me.UltraCalCombo_Datum_START.TabIndex = 33
        Me.UltraCalCombo_Datum_START.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalCombo_Datum_START.Value = CType(resources.GetObject("UltraCalCombo_Datum_START.Value"), Object)
        '
        'UltraCalendarInfoMain_START
        '
        Me.UltraCalendarInfoMain_START.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfoMain_START.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfoMain_START.MaxSelectedDays = 1
        Me.UltraCalendarInfoMain_START.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraCalendarLookMain
        '
        Appearance11.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Me.UltraCalendarLookMain.MonthAppearance = Appearance11
        Appearance12.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraCalendarLookMain.MonthHeaderAppearance = Appearance12
        '
        'UltraCalCombo_Datum_END
        '
        Me.UltraCalCombo_Datum_END.ButtonStyle = CType(10, Infragistics.Win.UIElementButtonStyle)
        Me.UltraCalCombo_Datum_END.CalendarInfo = Me.UltraCalendarInfoMain_END
        Me.UltraCalCombo_Datum_END.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalCombo_Datum_END.DateButtons.Add(DateButton2)
        Me.UltraCalCombo_Datum_END.Format = "dd.MM.yyyy"
        Me.UltraCalCombo_Datum_END.Location = New System.Drawing.Point(204, 438)
        Me.UltraCalCombo_Datum_END.Name = "UltraCalCombo_Datum_END"
        Me.UltraCalCombo_Datum_END.NonAutoSizeHeight = 30
        Me.UltraCalCombo_Datum_END.NullDateLabel = ""
        Me.UltraCalCombo_Datum_END.Size = New System.Drawing.Size(262, 30)
        Me.UltraCalCombo_Datum_END.SpinButtonIncrementValue = 0
        Me.UltraCalCombo_Datum_END.TabIndex = 38
        Me.UltraCalCombo_Datum_END.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalCombo_Datum_END.Value = CType(resources.GetObject("UltraCalCombo_Datum_END.Value"), Object)
        '
        'UltraCalendarInfoMain_END
        '
        Me.UltraCalendarInfoMain_END.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfoMain_END.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfoMain_END.MaxSelectedDays = 1
        Me.UltraCalendarInfoMain_END.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraButton_Date_Start
        '
        Me.UltraButton_Date_Start.AcceptsFocus = False
        Appearance13.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Date_Start.Appearance = Appearance13
        Me.UltraButton_Date_Start.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Date_Start.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Date_Start.Location = New System.Drawing.Point(474, 397)
        Me.UltraButton_Date_Start.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Date_Start.Name = "UltraButton_Date_Start"
        Appearance14.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Date_Start.PressedAppearance = Appearance14
        Me.UltraButton_Date_Start.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Date_Start.TabIndex = 35
        Me.UltraButton_Date_Start.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Date_End
        '
        Me.UltraButton_Date_End.AcceptsFocus = False
        Appearance15.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Date_End.Appearance = Appearance15
        Me.UltraButton_Date_End.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Date_End.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Date_End.Location = New System.Drawing.Point(474, 437)
        Me.UltraButton_Date_End.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Date_End.Name = "UltraButton_Date_End"
        Appearance16.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Date_End.PressedAppearance = Appearance16
        Me.UltraButton_Date_End.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Date_End.TabIndex = 40
        Me.UltraButton_Date_End.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Date_End_Clear
        '
        Me.UltraButton_Date_End_Clear.AcceptsFocus = False
        Appearance17.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Date_End_Clear.Appearance = Appearance17
        Me.UltraButton_Date_End_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Date_End_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Date_End_Clear.Location = New System.Drawing.Point(544, 437)
        Me.UltraButton_Date_End_Clear.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Date_End_Clear.Name = "UltraButton_Date_End_Clear"
        Appearance18.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Date_End_Clear.PressedAppearance = Appearance18
        Me.UltraButton_Date_End_Clear.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Date_End_Clear.TabIndex = 41
        Me.UltraButton_Date_End_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Date_Start_Clear
        '
        Me.UltraButton_Date_Start_Clear.AcceptsFocus = False
        Appearance19.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Date_Start_Clear.Appearance = Appearance19
        Me.UltraButton_Date_Start_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Date_Start_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Date_Start_Clear.Location = New System.Drawing.Point(544, 397)
        Me.UltraButton_Date_Start_Clear.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Date_Start_Clear.Name = "UltraButton_Date_Start_Clear"
        Appearance20.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Date_Start_Clear.PressedAppearance = Appearance20
        Me.UltraButton_Date_Start_Clear.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Date_Start_Clear.TabIndex = 36
        Me.UltraButton_Date_Start_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_card_code
        '
        Me.txt_card_code.BackColor = System.Drawing.Color.White
        Me.txt_card_code.ForeColor = System.Drawing.Color.Black
        Me.txt_card_code.Location = New System.Drawing.Point(204, 161)
        Me.txt_card_code.MaxLength = 30
        Me.txt_card_code.Name = "txt_card_code"
        Me.txt_card_code.Size = New System.Drawing.Size(400, 30)
        Me.txt_card_code.TabIndex = 13
        Me.txt_card_code.Visible = False
        '
        'lbl_Stat10
        '
        Me.lbl_Stat10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat10.Location = New System.Drawing.Point(16, 160)
        Me.lbl_Stat10.Name = "lbl_Stat10"
        Me.lbl_Stat10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat10.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat10.TabIndex = 12
        Me.lbl_Stat10.Text = "x Bar code sifra:"
        Me.lbl_Stat10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_card_code
        '
        Me.lbl_card_code.AutoEllipsis = True
        Me.lbl_card_code.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_card_code.Location = New System.Drawing.Point(203, 160)
        Me.lbl_card_code.Name = "lbl_card_code"
        Me.lbl_card_code.Size = New System.Drawing.Size(408, 31)
        Me.lbl_card_code.TabIndex = 14
        Me.lbl_card_code.Text = "Text goes here"
        Me.lbl_card_code.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_oib
        '
        Me.txt_oib.BackColor = System.Drawing.Color.White
        Me.txt_oib.ForeColor = System.Drawing.Color.Black
        Me.txt_oib.Location = New System.Drawing.Point(204, 125)
        Me.txt_oib.MaxLength = 20
        Me.txt_oib.Name = "txt_oib"
        Me.txt_oib.Size = New System.Drawing.Size(400, 30)
        Me.txt_oib.TabIndex = 10
        Me.txt_oib.Visible = False
        '
        'lbl_Stat11
        '
        Me.lbl_Stat11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat11.Location = New System.Drawing.Point(16, 124)
        Me.lbl_Stat11.Name = "lbl_Stat11"
        Me.lbl_Stat11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat11.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat11.TabIndex = 9
        Me.lbl_Stat11.Text = "x OIB:"
        Me.lbl_Stat11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_oib
        '
        Me.lbl_oib.AutoEllipsis = True
        Me.lbl_oib.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_oib.Location = New System.Drawing.Point(203, 124)
        Me.lbl_oib.Name = "lbl_oib"
        Me.lbl_oib.Size = New System.Drawing.Size(408, 31)
        Me.lbl_oib.TabIndex = 11
        Me.lbl_oib.Text = "Text goes here"
        Me.lbl_oib.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat12
        '
        Me.lbl_Stat12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat12.Location = New System.Drawing.Point(16, 52)
        Me.lbl_Stat12.Name = "lbl_Stat12"
        Me.lbl_Stat12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat12.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat12.TabIndex = 3
        Me.lbl_Stat12.Text = "x Oznaka:"
        Me.lbl_Stat12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_oznaka
        '
        Me.txt_oznaka.BackColor = System.Drawing.Color.White
        Me.txt_oznaka.ForeColor = System.Drawing.Color.Black
        Me.txt_oznaka.Location = New System.Drawing.Point(204, 53)
        Me.txt_oznaka.MaxLength = 30
        Me.txt_oznaka.Name = "txt_oznaka"
        Me.txt_oznaka.Size = New System.Drawing.Size(400, 30)
        Me.txt_oznaka.TabIndex = 4
        Me.txt_oznaka.Visible = False
        '
        'lbl_oznaka
        '
        Me.lbl_oznaka.AutoEllipsis = True
        Me.lbl_oznaka.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_oznaka.Location = New System.Drawing.Point(203, 52)
        Me.lbl_oznaka.Name = "lbl_oznaka"
        Me.lbl_oznaka.Size = New System.Drawing.Size(408, 31)
        Me.lbl_oznaka.TabIndex = 5
        Me.lbl_oznaka.Text = "Text goes here"
        '
        'txt_status
        '
        Me.txt_status.AcceptsReturn = True
        Me.txt_status.BackColor = System.Drawing.Color.White
        Me.txt_status.ForeColor = System.Drawing.Color.Black
        Me.txt_status.Location = New System.Drawing.Point(204, 353)
        Me.txt_status.MaxLength = 1
        Me.txt_status.Name = "txt_status"
        Me.txt_status.Size = New System.Drawing.Size(85, 30)
        Me.txt_status.TabIndex = 28
        Me.txt_status.Visible = False
        '
        'lbl_status
        '
        Me.lbl_status.AutoEllipsis = True
        Me.lbl_status.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_status.Location = New System.Drawing.Point(203, 352)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(99, 31)
        Me.lbl_status.TabIndex = 29
        Me.lbl_status.Text = "x K"
        Me.lbl_status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat13
        '
        Me.lbl_Stat13.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat13.Location = New System.Drawing.Point(16, 352)
        Me.lbl_Stat13.Name = "lbl_Stat13"
        Me.lbl_Stat13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Stat13.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat13.TabIndex = 27
        Me.lbl_Stat13.Text = "x Status:"
        Me.lbl_Stat13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_status_Konobar
        '
        Me.btn_status_Konobar.AcceptsFocus = False
        Appearance21.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_status_Konobar.Appearance = Appearance21
        Me.btn_status_Konobar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_status_Konobar.Location = New System.Drawing.Point(311, 352)
        Me.btn_status_Konobar.Name = "btn_status_Konobar"
        Appearance22.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_status_Konobar.PressedAppearance = Appearance22
        Me.btn_status_Konobar.Size = New System.Drawing.Size(138, 33)
        Me.btn_status_Konobar.TabIndex = 30
        Me.btn_status_Konobar.Text = "x Konobar"
        Me.btn_status_Konobar.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_status_Voditelj
        '
        Me.btn_status_Voditelj.AcceptsFocus = False
        Appearance23.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_status_Voditelj.Appearance = Appearance23
        Me.btn_status_Voditelj.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_status_Voditelj.Location = New System.Drawing.Point(460, 352)
        Me.btn_status_Voditelj.Name = "btn_status_Voditelj"
        Appearance24.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_status_Voditelj.PressedAppearance = Appearance24
        Me.btn_status_Voditelj.Size = New System.Drawing.Size(138, 33)
        Me.btn_status_Voditelj.TabIndex = 31
        Me.btn_status_Voditelj.Text = "x Voditelj"
        Me.btn_status_Voditelj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_aktivan
        '
        Me.txt_aktivan.BackColor = System.Drawing.Color.White
        Me.txt_aktivan.ForeColor = System.Drawing.Color.Black
        Me.txt_aktivan.Location = New System.Drawing.Point(204, 484)
        Me.txt_aktivan.MaxLength = 1
        Me.txt_aktivan.Name = "txt_aktivan"
        Me.txt_aktivan.Size = New System.Drawing.Size(53, 30)
        Me.txt_aktivan.TabIndex = 43
        '
        'UltraButton_aktivan_NE
        '
        Me.UltraButton_aktivan_NE.AcceptsFocus = False
        Appearance25.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_aktivan_NE.Appearance = Appearance25
        Me.UltraButton_aktivan_NE.Location = New System.Drawing.Point(349, 483)
        Me.UltraButton_aktivan_NE.Name = "UltraButton_aktivan_NE"
        Appearance26.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_aktivan_NE.PressedAppearance = Appearance26
        Me.UltraButton_aktivan_NE.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_aktivan_NE.TabIndex = 46
        Me.UltraButton_aktivan_NE.Text = "x NE"
        Me.UltraButton_aktivan_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_aktivan_NE.Visible = False
        '
        'UltraButton_aktivan_DA
        '
        Me.UltraButton_aktivan_DA.AcceptsFocus = False
        Appearance27.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_aktivan_DA.Appearance = Appearance27
        Me.UltraButton_aktivan_DA.Location = New System.Drawing.Point(275, 483)
        Me.UltraButton_aktivan_DA.Name = "UltraButton_aktivan_DA"
        Appearance28.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_aktivan_DA.PressedAppearance = Appearance28
        Me.UltraButton_aktivan_DA.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_aktivan_DA.TabIndex = 45
        Me.UltraButton_aktivan_DA.Text = "x DA"
        Me.UltraButton_aktivan_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_aktivan_DA.Visible = False
        '
        'lbl_Stat14
        '
        Me.lbl_Stat14.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat14.Location = New System.Drawing.Point(16, 483)
        Me.lbl_Stat14.Name = "lbl_Stat14"
        Me.lbl_Stat14.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat14.TabIndex = 42
        Me.lbl_Stat14.Text = "xKonobar aktivan:"
        Me.lbl_Stat14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_aktivan
        '
        Me.lbl_aktivan.AutoEllipsis = True
        Me.lbl_aktivan.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_aktivan.Location = New System.Drawing.Point(203, 483)
        Me.lbl_aktivan.Name = "lbl_aktivan"
        Me.lbl_aktivan.Size = New System.Drawing.Size(60, 31)
        Me.lbl_aktivan.TabIndex = 44
        Me.lbl_aktivan.Text = "xDA"
        Me.lbl_aktivan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Osnovno_KONOBARI_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(618, 661)
        Me.Controls.Add(Me.txt_aktivan)
        Me.Controls.Add(Me.UltraButton_aktivan_NE)
        Me.Controls.Add(Me.UltraButton_aktivan_DA)
        Me.Controls.Add(Me.lbl_Stat14)
        Me.Controls.Add(Me.lbl_aktivan)
        Me.Controls.Add(Me.btn_status_Voditelj)
        Me.Controls.Add(Me.btn_status_Konobar)
        Me.Controls.Add(Me.txt_status)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.lbl_Stat13)
        Me.Controls.Add(Me.lbl_Stat12)
        Me.Controls.Add(Me.txt_oznaka)
        Me.Controls.Add(Me.lbl_oznaka)
        Me.Controls.Add(Me.txt_oib)
        Me.Controls.Add(Me.lbl_Stat11)
        Me.Controls.Add(Me.lbl_oib)
        Me.Controls.Add(Me.txt_card_code)
        Me.Controls.Add(Me.lbl_Stat10)
        Me.Controls.Add(Me.lbl_card_code)
        Me.Controls.Add(Me.UltraButton_Date_End_Clear)
        Me.Controls.Add(Me.UltraButton_Date_Start_Clear)
        Me.Controls.Add(Me.UltraButton_Date_End)
        Me.Controls.Add(Me.UltraButton_Date_Start)
        Me.Controls.Add(Me.txt_password)
        Me.Controls.Add(Me.UltraCalCombo_Datum_END)
        Me.Controls.Add(Me.UltraCalCombo_Datum_START)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.txt_address)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.txt_place)
        Me.Controls.Add(Me.txt_tel1)
        Me.Controls.Add(Me.txt_tel2)
        Me.Controls.Add(Me.lbl_Stat9)
        Me.Controls.Add(Me.lbl_Stat8)
        Me.Controls.Add(Me.lbl_Stat7)
        Me.Controls.Add(Me.lbl_tel2)
        Me.Controls.Add(Me.lbl_Stat6)
        Me.Controls.Add(Me.lbl_tel1)
        Me.Controls.Add(Me.lbl_Stat5)
        Me.Controls.Add(Me.lbl_Stat4)
        Me.Controls.Add(Me.lbl_address)
        Me.Controls.Add(Me.lbl_Stat2)
        Me.Controls.Add(Me.lbl_Stat1)
        Me.Controls.Add(Me.txt_name)
        Me.Controls.Add(Me.lbl_name)
        Me.Controls.Add(Me.lbl_password)
        Me.Controls.Add(Me.lbl_dateEnd)
        Me.Controls.Add(Me.lbl_dateStart)
        Me.Controls.Add(Me.txt_note)
        Me.Controls.Add(Me.lbl_note)
        Me.Controls.Add(Me.lbl_place)
        Me.Controls.Add(Me.lbl_Stat3)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_KONOBARI_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_KONOBARI_Item"
        CType(Me.UltraCalCombo_Datum_START, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalCombo_Datum_END, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_name As TextBox
    Friend WithEvents lbl_name As Label
    Friend WithEvents lbl_Stat1 As Label
    Friend WithEvents txt_password As TextBox
    Friend WithEvents lbl_password As Label
    Friend WithEvents lbl_Stat2 As Label
    Friend WithEvents lbl_address As Label
    Friend WithEvents lbl_Stat3 As Label
    Friend WithEvents lbl_place As Label
    Friend WithEvents lbl_Stat4 As Label
    Friend WithEvents lbl_tel1 As Label
    Friend WithEvents lbl_Stat5 As Label
    Friend WithEvents lbl_tel2 As Label
    Friend WithEvents lbl_Stat6 As Label
    Friend WithEvents lbl_Stat7 As Label
    Friend WithEvents lbl_note As Label
    Friend WithEvents lbl_Stat8 As Label
    Friend WithEvents lbl_Stat9 As Label
    Friend WithEvents lab_F_options As Label
    Friend WithEvents lbl_dateStart As Label
    Friend WithEvents lbl_dateEnd As Label
    Friend WithEvents txt_note As TextBox
    Friend WithEvents txt_tel2 As TextBox
    Friend WithEvents txt_tel1 As TextBox
    Friend WithEvents txt_place As TextBox
    Friend WithEvents txt_address As TextBox
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalCombo_Datum_START As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraCalCombo_Datum_END As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraButton_Date_Start As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Date_End As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Date_End_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Date_Start_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraCalendarInfoMain_START As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarInfoMain_END As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents txt_card_code As TextBox
    Friend WithEvents lbl_Stat10 As Label
    Friend WithEvents lbl_card_code As Label
    Friend WithEvents txt_oib As TextBox
    Friend WithEvents lbl_Stat11 As Label
    Friend WithEvents lbl_oib As Label
    Friend WithEvents lbl_Stat12 As Label
    Friend WithEvents txt_oznaka As TextBox
    Friend WithEvents lbl_oznaka As Label
    Friend WithEvents txt_status As TextBox
    Friend WithEvents lbl_status As Label
    Friend WithEvents lbl_Stat13 As Label
    Friend WithEvents btn_status_Konobar As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_status_Voditelj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_aktivan As TextBox
    Friend WithEvents UltraButton_aktivan_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_aktivan_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Stat14 As Label
    Friend WithEvents lbl_aktivan As Label
End Class
