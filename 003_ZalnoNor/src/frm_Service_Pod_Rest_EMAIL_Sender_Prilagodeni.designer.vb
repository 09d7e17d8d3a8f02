<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_Rest_EMAIL_Sender_Prilagodeni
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Rest_EMAIL_Sender_Prilagodeni))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_stat_2 = New System.Windows.Forms.Label
        Me.txt_SMTP_server = New System.Windows.Forms.TextBox
        Me.lbl_stat_3 = New System.Windows.Forms.Label
        Me.txt_korisnicko_ime = New System.Windows.Forms.TextBox
        Me.lbl_stat_4 = New System.Windows.Forms.Label
        Me.txt_lozinka = New System.Windows.Forms.TextBox
        Me.lbl_stat_1 = New System.Windows.Forms.Label
        Me.txt_email_posiljatelja = New System.Windows.Forms.TextBox
        Me.lbl_stat_6 = New System.Windows.Forms.Label
        Me.txt_port = New System.Windows.Forms.TextBox
        Me.UltraButton_SSL_NE = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_SSL_DA = New Infragistics.Win.Misc.UltraButton
        Me.txt_SMTP_SSL = New System.Windows.Forms.TextBox
        Me.lbl_stat_5 = New System.Windows.Forms.Label
        Me.lbl_main = New System.Windows.Forms.Label
        Me.lbl_description = New System.Windows.Forms.Label
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton
        Me.lbl_F_options = New System.Windows.Forms.Label
        Me.lbl_email_posiljatelja = New System.Windows.Forms.Label
        Me.lbl_SMTP_server = New System.Windows.Forms.Label
        Me.lbl_korisnicko_ime = New System.Windows.Forms.Label
        Me.lbl_lozinka = New System.Windows.Forms.Label
        Me.lbl_SMTP_SSL = New System.Windows.Forms.Label
        Me.lbl_port = New System.Windows.Forms.Label
        Me.UltraButton_Izmjena = New Infragistics.Win.Misc.UltraButton
        Me.SuspendLayout()
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(8, 192)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(179, 31)
        Me.lbl_stat_2.TabIndex = 5
        Me.lbl_stat_2.Text = "x SMTP server:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_SMTP_server
        '
        Me.txt_SMTP_server.BackColor = System.Drawing.Color.White
        Me.txt_SMTP_server.ForeColor = System.Drawing.Color.Black
        Me.txt_SMTP_server.Location = New System.Drawing.Point(193, 192)
        Me.txt_SMTP_server.MaxLength = 50
        Me.txt_SMTP_server.Name = "txt_SMTP_server"
        Me.txt_SMTP_server.Size = New System.Drawing.Size(414, 30)
        Me.txt_SMTP_server.TabIndex = 6
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(8, 236)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(179, 31)
        Me.lbl_stat_3.TabIndex = 8
        Me.lbl_stat_3.Text = "x Korisnicko ime:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_korisnicko_ime
        '
        Me.txt_korisnicko_ime.BackColor = System.Drawing.Color.White
        Me.txt_korisnicko_ime.ForeColor = System.Drawing.Color.Black
        Me.txt_korisnicko_ime.Location = New System.Drawing.Point(193, 236)
        Me.txt_korisnicko_ime.MaxLength = 50
        Me.txt_korisnicko_ime.Name = "txt_korisnicko_ime"
        Me.txt_korisnicko_ime.Size = New System.Drawing.Size(414, 30)
        Me.txt_korisnicko_ime.TabIndex = 9
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(8, 277)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(179, 31)
        Me.lbl_stat_4.TabIndex = 11
        Me.lbl_stat_4.Text = "x Lozinka:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_lozinka
        '
        Me.txt_lozinka.BackColor = System.Drawing.Color.White
        Me.txt_lozinka.ForeColor = System.Drawing.Color.Black
        Me.txt_lozinka.Location = New System.Drawing.Point(193, 277)
        Me.txt_lozinka.MaxLength = 50
        Me.txt_lozinka.Name = "txt_lozinka"
        Me.txt_lozinka.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_lozinka.Size = New System.Drawing.Size(414, 30)
        Me.txt_lozinka.TabIndex = 12
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(8, 151)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(179, 31)
        Me.lbl_stat_1.TabIndex = 2
        Me.lbl_stat_1.Text = "x Email posiljatelja:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_email_posiljatelja
        '
        Me.txt_email_posiljatelja.BackColor = System.Drawing.Color.White
        Me.txt_email_posiljatelja.ForeColor = System.Drawing.Color.Black
        Me.txt_email_posiljatelja.Location = New System.Drawing.Point(193, 151)
        Me.txt_email_posiljatelja.MaxLength = 50
        Me.txt_email_posiljatelja.Name = "txt_email_posiljatelja"
        Me.txt_email_posiljatelja.Size = New System.Drawing.Size(414, 30)
        Me.txt_email_posiljatelja.TabIndex = 3
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(8, 388)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(179, 31)
        Me.lbl_stat_6.TabIndex = 19
        Me.lbl_stat_6.Text = "x Komunik. port:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_port
        '
        Me.txt_port.BackColor = System.Drawing.Color.White
        Me.txt_port.ForeColor = System.Drawing.Color.Black
        Me.txt_port.Location = New System.Drawing.Point(193, 388)
        Me.txt_port.MaxLength = 7
        Me.txt_port.Name = "txt_port"
        Me.txt_port.Size = New System.Drawing.Size(414, 30)
        Me.txt_port.TabIndex = 20
        '
        'UltraButton_SSL_NE
        '
        Me.UltraButton_SSL_NE.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SSL_NE.Appearance = Appearance1
        Me.UltraButton_SSL_NE.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_SSL_NE.Location = New System.Drawing.Point(366, 323)
        Me.UltraButton_SSL_NE.Name = "UltraButton_SSL_NE"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SSL_NE.PressedAppearance = Appearance3
        Me.UltraButton_SSL_NE.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_SSL_NE.TabIndex = 17
        Me.UltraButton_SSL_NE.Text = "x NE"
        Me.UltraButton_SSL_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SSL_DA
        '
        Me.UltraButton_SSL_DA.AcceptsFocus = False
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SSL_DA.Appearance = Appearance4
        Me.UltraButton_SSL_DA.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_SSL_DA.Location = New System.Drawing.Point(270, 323)
        Me.UltraButton_SSL_DA.Name = "UltraButton_SSL_DA"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SSL_DA.PressedAppearance = Appearance5
        Me.UltraButton_SSL_DA.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_SSL_DA.TabIndex = 16
        Me.UltraButton_SSL_DA.Text = "x DA"
        Me.UltraButton_SSL_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_SMTP_SSL
        '
        Me.txt_SMTP_SSL.BackColor = System.Drawing.Color.White
        Me.txt_SMTP_SSL.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_SMTP_SSL.ForeColor = System.Drawing.Color.Black
        Me.txt_SMTP_SSL.Location = New System.Drawing.Point(193, 328)
        Me.txt_SMTP_SSL.MaxLength = 1
        Me.txt_SMTP_SSL.Name = "txt_SMTP_SSL"
        Me.txt_SMTP_SSL.Size = New System.Drawing.Size(59, 36)
        Me.txt_SMTP_SSL.TabIndex = 15
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(8, 332)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(179, 31)
        Me.lbl_stat_5.TabIndex = 14
        Me.lbl_stat_5.Text = "x Koristi SMTP SSL:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_main.Location = New System.Drawing.Point(4, 5)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(617, 67)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "X PRILAGODENI EMAIL POSILJATELJ"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(4, 73)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(617, 64)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "x ZalnoNor pruža mogućnost slanja svih ZalnoNor izvještaja koristeći osobni Email" & _
            " poslužitelj."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance11
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(133, 446)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance12
        Me.UltraButton_down.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_down.TabIndex = 24
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance13
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(257, 446)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance14
        Me.UltraButton_up.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_up.TabIndex = 25
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.Gray
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance2
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(9, 446)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Keyboard.TabIndex = 23
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(505, 446)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Cancel.TabIndex = 27
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(381, 446)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_OK.TabIndex = 22
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options
        '
        Me.lbl_F_options.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(0, 497)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(630, 29)
        Me.lbl_F_options.TabIndex = 22
        Me.lbl_F_options.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_email_posiljatelja
        '
        Me.lbl_email_posiljatelja.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_email_posiljatelja.ForeColor = System.Drawing.Color.White
        Me.lbl_email_posiljatelja.Location = New System.Drawing.Point(189, 151)
        Me.lbl_email_posiljatelja.Name = "lbl_email_posiljatelja"
        Me.lbl_email_posiljatelja.Size = New System.Drawing.Size(428, 31)
        Me.lbl_email_posiljatelja.TabIndex = 4
        Me.lbl_email_posiljatelja.Text = "x Text goes here"
        Me.lbl_email_posiljatelja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_SMTP_server
        '
        Me.lbl_SMTP_server.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_SMTP_server.ForeColor = System.Drawing.Color.White
        Me.lbl_SMTP_server.Location = New System.Drawing.Point(189, 192)
        Me.lbl_SMTP_server.Name = "lbl_SMTP_server"
        Me.lbl_SMTP_server.Size = New System.Drawing.Size(428, 31)
        Me.lbl_SMTP_server.TabIndex = 7
        Me.lbl_SMTP_server.Text = "x Text goes here"
        Me.lbl_SMTP_server.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_korisnicko_ime
        '
        Me.lbl_korisnicko_ime.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_korisnicko_ime.ForeColor = System.Drawing.Color.White
        Me.lbl_korisnicko_ime.Location = New System.Drawing.Point(189, 236)
        Me.lbl_korisnicko_ime.Name = "lbl_korisnicko_ime"
        Me.lbl_korisnicko_ime.Size = New System.Drawing.Size(428, 31)
        Me.lbl_korisnicko_ime.TabIndex = 10
        Me.lbl_korisnicko_ime.Text = "x Text goes here"
        Me.lbl_korisnicko_ime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_lozinka
        '
        Me.lbl_lozinka.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_lozinka.ForeColor = System.Drawing.Color.White
        Me.lbl_lozinka.Location = New System.Drawing.Point(189, 277)
        Me.lbl_lozinka.Name = "lbl_lozinka"
        Me.lbl_lozinka.Size = New System.Drawing.Size(428, 31)
        Me.lbl_lozinka.TabIndex = 13
        Me.lbl_lozinka.Text = "x Text goes here"
        Me.lbl_lozinka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_SMTP_SSL
        '
        Me.lbl_SMTP_SSL.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_SMTP_SSL.ForeColor = System.Drawing.Color.White
        Me.lbl_SMTP_SSL.Location = New System.Drawing.Point(189, 332)
        Me.lbl_SMTP_SSL.Name = "lbl_SMTP_SSL"
        Me.lbl_SMTP_SSL.Size = New System.Drawing.Size(428, 31)
        Me.lbl_SMTP_SSL.TabIndex = 18
        Me.lbl_SMTP_SSL.Text = "x Text goes here"
        Me.lbl_SMTP_SSL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_port
        '
        Me.lbl_port.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_port.ForeColor = System.Drawing.Color.White
        Me.lbl_port.Location = New System.Drawing.Point(189, 388)
        Me.lbl_port.Name = "lbl_port"
        Me.lbl_port.Size = New System.Drawing.Size(428, 31)
        Me.lbl_port.TabIndex = 21
        Me.lbl_port.Text = "x Text goes here"
        Me.lbl_port.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Izmjena
        '
        Me.UltraButton_Izmjena.AcceptsFocus = False
        Me.UltraButton_Izmjena.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.Appearance = Appearance15
        Me.UltraButton_Izmjena.Location = New System.Drawing.Point(381, 446)
        Me.UltraButton_Izmjena.Name = "UltraButton_Izmjena"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.PressedAppearance = Appearance16
        Me.UltraButton_Izmjena.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Izmjena.TabIndex = 26
        Me.UltraButton_Izmjena.Text = "xIzmjena"
        Me.UltraButton_Izmjena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Service_Pod_Rest_EMAIL_Sender_Prilagodeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(629, 527)
        Me.Controls.Add(Me.UltraButton_Izmjena)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.UltraButton_SSL_NE)
        Me.Controls.Add(Me.UltraButton_SSL_DA)
        Me.Controls.Add(Me.txt_SMTP_SSL)
        Me.Controls.Add(Me.lbl_stat_6)
        Me.Controls.Add(Me.txt_port)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.txt_email_posiljatelja)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.txt_lozinka)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.txt_korisnicko_ime)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.txt_SMTP_server)
        Me.Controls.Add(Me.lbl_F_options)
        Me.Controls.Add(Me.lbl_port)
        Me.Controls.Add(Me.lbl_SMTP_SSL)
        Me.Controls.Add(Me.lbl_lozinka)
        Me.Controls.Add(Me.lbl_korisnicko_ime)
        Me.Controls.Add(Me.lbl_SMTP_server)
        Me.Controls.Add(Me.lbl_email_posiljatelja)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_Rest_EMAIL_Sender_Prilagodeni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Rest_EMAIL_Sender_Prilagodeni"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents txt_SMTP_server As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents txt_korisnicko_ime As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents txt_lozinka As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents txt_email_posiljatelja As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Friend WithEvents txt_port As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_SSL_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_SSL_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_SMTP_SSL As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_email_posiljatelja As System.Windows.Forms.Label
    Friend WithEvents lbl_SMTP_server As System.Windows.Forms.Label
    Friend WithEvents lbl_korisnicko_ime As System.Windows.Forms.Label
    Friend WithEvents lbl_lozinka As System.Windows.Forms.Label
    Friend WithEvents lbl_SMTP_SSL As System.Windows.Forms.Label
    Friend WithEvents lbl_port As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Izmjena As Infragistics.Win.Misc.UltraButton
End Class
