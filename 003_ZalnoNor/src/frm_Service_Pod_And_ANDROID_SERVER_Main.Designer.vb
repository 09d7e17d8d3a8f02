<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_And_ANDROID_SERVER_Main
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
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_And_ANDROID_SERVER_Main))
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.groupBox_threads = New System.Windows.Forms.GroupBox()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.lbl_debug_yes_no = New System.Windows.Forms.Label()
        Me.lbl_appThreadsNr = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_listenthread = New System.Windows.Forms.Label()
        Me.lbl_mainthread = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.groupBox_debug = New System.Windows.Forms.GroupBox()
        Me.txt_debug = New System.Windows.Forms.TextBox()
        Me.groupBox_connection = New System.Windows.Forms.GroupBox()
        Me.lbl_auto_start = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_server_address = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_port_number = New System.Windows.Forms.Label()
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Settings = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DebugMessages = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_ClearMessages = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_StartStop_Server = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_opt = New System.Windows.Forms.Label()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.groupBox_threads.SuspendLayout()
        Me.groupBox_debug.SuspendLayout()
        Me.groupBox_connection.SuspendLayout()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_headline
        '
        Me.lbl_headline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.Location = New System.Drawing.Point(441, 12)
        Me.lbl_headline.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(548, 72)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x BLUE POS SERVER"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'groupBox_threads
        '
        Me.groupBox_threads.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupBox_threads.Controls.Add(Me.lbl_stat_8)
        Me.groupBox_threads.Controls.Add(Me.lbl_debug_yes_no)
        Me.groupBox_threads.Controls.Add(Me.lbl_appThreadsNr)
        Me.groupBox_threads.Controls.Add(Me.lbl_stat_5)
        Me.groupBox_threads.Controls.Add(Me.lbl_listenthread)
        Me.groupBox_threads.Controls.Add(Me.lbl_mainthread)
        Me.groupBox_threads.Controls.Add(Me.lbl_stat_7)
        Me.groupBox_threads.Controls.Add(Me.lbl_stat_6)
        Me.groupBox_threads.Location = New System.Drawing.Point(378, 91)
        Me.groupBox_threads.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.groupBox_threads.Name = "groupBox_threads"
        Me.groupBox_threads.Padding = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.groupBox_threads.Size = New System.Drawing.Size(613, 150)
        Me.groupBox_threads.TabIndex = 2
        Me.groupBox_threads.TabStop = False
        Me.groupBox_threads.Text = "xThreads info"
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(12, 114)
        Me.lbl_stat_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(303, 26)
        Me.lbl_stat_8.TabIndex = 6
        Me.lbl_stat_8.Text = "x Ispis poruka Blue POS servera:"
        '
        'lbl_debug_yes_no
        '
        Me.lbl_debug_yes_no.Location = New System.Drawing.Point(316, 114)
        Me.lbl_debug_yes_no.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_debug_yes_no.Name = "lbl_debug_yes_no"
        Me.lbl_debug_yes_no.Size = New System.Drawing.Size(66, 26)
        Me.lbl_debug_yes_no.TabIndex = 7
        Me.lbl_debug_yes_no.Text = "x DA"
        '
        'lbl_appThreadsNr
        '
        Me.lbl_appThreadsNr.Location = New System.Drawing.Point(316, 33)
        Me.lbl_appThreadsNr.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_appThreadsNr.Name = "lbl_appThreadsNr"
        Me.lbl_appThreadsNr.Size = New System.Drawing.Size(66, 26)
        Me.lbl_appThreadsNr.TabIndex = 1
        Me.lbl_appThreadsNr.Text = "x34"
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(12, 33)
        Me.lbl_stat_5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(303, 26)
        Me.lbl_stat_5.TabIndex = 0
        Me.lbl_stat_5.Text = "x Uk. broj thread-ova aplikacije:"
        '
        'lbl_listenthread
        '
        Me.lbl_listenthread.Location = New System.Drawing.Point(316, 87)
        Me.lbl_listenthread.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_listenthread.Name = "lbl_listenthread"
        Me.lbl_listenthread.Size = New System.Drawing.Size(66, 26)
        Me.lbl_listenthread.TabIndex = 5
        Me.lbl_listenthread.Text = "x34"
        '
        'lbl_mainthread
        '
        Me.lbl_mainthread.Location = New System.Drawing.Point(316, 60)
        Me.lbl_mainthread.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_mainthread.Name = "lbl_mainthread"
        Me.lbl_mainthread.Size = New System.Drawing.Size(66, 26)
        Me.lbl_mainthread.TabIndex = 3
        Me.lbl_mainthread.Text = "x34"
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(12, 87)
        Me.lbl_stat_7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(303, 26)
        Me.lbl_stat_7.TabIndex = 4
        Me.lbl_stat_7.Text = "xID threada Blue POS servera:"
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(12, 60)
        Me.lbl_stat_6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(303, 26)
        Me.lbl_stat_6.TabIndex = 2
        Me.lbl_stat_6.Text = "xID glavnog thread-a programa:"
        '
        'groupBox_debug
        '
        Me.groupBox_debug.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupBox_debug.Controls.Add(Me.txt_debug)
        Me.groupBox_debug.Location = New System.Drawing.Point(9, 255)
        Me.groupBox_debug.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.groupBox_debug.Name = "groupBox_debug"
        Me.groupBox_debug.Padding = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.groupBox_debug.Size = New System.Drawing.Size(982, 374)
        Me.groupBox_debug.TabIndex = 4
        Me.groupBox_debug.TabStop = False
        Me.groupBox_debug.Text = "xSend/Receive Info"
        '
        'txt_debug
        '
        Me.txt_debug.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_debug.BackColor = System.Drawing.Color.Black
        Me.txt_debug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_debug.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_debug.ForeColor = System.Drawing.Color.White
        Me.txt_debug.Location = New System.Drawing.Point(10, 27)
        Me.txt_debug.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt_debug.Multiline = True
        Me.txt_debug.Name = "txt_debug"
        Me.txt_debug.ReadOnly = True
        Me.txt_debug.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_debug.Size = New System.Drawing.Size(962, 338)
        Me.txt_debug.TabIndex = 0
        '
        'groupBox_connection
        '
        Me.groupBox_connection.Controls.Add(Me.lbl_auto_start)
        Me.groupBox_connection.Controls.Add(Me.lbl_stat_4)
        Me.groupBox_connection.Controls.Add(Me.lbl_server_address)
        Me.groupBox_connection.Controls.Add(Me.lbl_stat_2)
        Me.groupBox_connection.Controls.Add(Me.lbl_port_number)
        Me.groupBox_connection.Controls.Add(Me.lbl_status)
        Me.groupBox_connection.Controls.Add(Me.lbl_stat_3)
        Me.groupBox_connection.Controls.Add(Me.lbl_stat_1)
        Me.groupBox_connection.Location = New System.Drawing.Point(9, 92)
        Me.groupBox_connection.Margin = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.groupBox_connection.Name = "groupBox_connection"
        Me.groupBox_connection.Padding = New System.Windows.Forms.Padding(6, 7, 6, 7)
        Me.groupBox_connection.Size = New System.Drawing.Size(357, 149)
        Me.groupBox_connection.TabIndex = 1
        Me.groupBox_connection.TabStop = False
        Me.groupBox_connection.Text = "xConnection Information"
        '
        'lbl_auto_start
        '
        Me.lbl_auto_start.Location = New System.Drawing.Point(171, 114)
        Me.lbl_auto_start.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_auto_start.Name = "lbl_auto_start"
        Me.lbl_auto_start.Size = New System.Drawing.Size(174, 26)
        Me.lbl_auto_start.TabIndex = 7
        Me.lbl_auto_start.Text = "xDA"
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(12, 114)
        Me.lbl_stat_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(158, 26)
        Me.lbl_stat_4.TabIndex = 6
        Me.lbl_stat_4.Text = "xAuto. start:"
        '
        'lbl_server_address
        '
        Me.lbl_server_address.Location = New System.Drawing.Point(171, 60)
        Me.lbl_server_address.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_server_address.Name = "lbl_server_address"
        Me.lbl_server_address.Size = New System.Drawing.Size(174, 26)
        Me.lbl_server_address.TabIndex = 3
        Me.lbl_server_address.Text = "x 192.168.100.200"
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(12, 60)
        Me.lbl_stat_2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(158, 26)
        Me.lbl_stat_2.TabIndex = 2
        Me.lbl_stat_2.Text = "xServer address:"
        '
        'lbl_port_number
        '
        Me.lbl_port_number.Location = New System.Drawing.Point(171, 33)
        Me.lbl_port_number.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_port_number.Name = "lbl_port_number"
        Me.lbl_port_number.Size = New System.Drawing.Size(174, 26)
        Me.lbl_port_number.TabIndex = 1
        Me.lbl_port_number.Text = "x3434"
        '
        'lbl_status
        '
        Me.lbl_status.Location = New System.Drawing.Point(171, 87)
        Me.lbl_status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(174, 26)
        Me.lbl_status.TabIndex = 5
        Me.lbl_status.Text = "xStopped"
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(12, 87)
        Me.lbl_stat_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(158, 26)
        Me.lbl_stat_3.TabIndex = 4
        Me.lbl_stat_3.Text = "xServer status:"
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(12, 33)
        Me.lbl_stat_1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(158, 26)
        Me.lbl_stat_1.TabIndex = 0
        Me.lbl_stat_1.Text = "xPort Number:"
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Settings)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_DebugMessages)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_ClearMessages)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_StartStop_Server)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(7, 636)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(987, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 5
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.ForeColor = System.Drawing.Color.White
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance26
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(778, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance20
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(167, 72)
        Me.UltraButton_Cancel.TabIndex = 4
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Settings
        '
        Me.UltraButton_Settings.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Settings.Appearance = Appearance19
        Me.UltraButton_Settings.Location = New System.Drawing.Point(5, 3)
        Me.UltraButton_Settings.Name = "UltraButton_Settings"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Settings.PressedAppearance = Appearance23
        Me.UltraButton_Settings.Size = New System.Drawing.Size(182, 72)
        Me.UltraButton_Settings.TabIndex = 0
        Me.UltraButton_Settings.Text = "x Postavke servera"
        Me.UltraButton_Settings.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DebugMessages
        '
        Me.UltraButton_DebugMessages.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DebugMessages.Appearance = Appearance22
        Me.UltraButton_DebugMessages.Location = New System.Drawing.Point(381, 3)
        Me.UltraButton_DebugMessages.Name = "UltraButton_DebugMessages"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DebugMessages.PressedAppearance = Appearance21
        Me.UltraButton_DebugMessages.Size = New System.Drawing.Size(182, 72)
        Me.UltraButton_DebugMessages.TabIndex = 2
        Me.UltraButton_DebugMessages.Text = "xDebug messages"
        Me.UltraButton_DebugMessages.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_ClearMessages
        '
        Me.UltraButton_ClearMessages.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_ClearMessages.Appearance = Appearance25
        Me.UltraButton_ClearMessages.Location = New System.Drawing.Point(193, 3)
        Me.UltraButton_ClearMessages.Name = "UltraButton_ClearMessages"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_ClearMessages.PressedAppearance = Appearance24
        Me.UltraButton_ClearMessages.Size = New System.Drawing.Size(182, 72)
        Me.UltraButton_ClearMessages.TabIndex = 1
        Me.UltraButton_ClearMessages.Text = "xClear messages"
        Me.UltraButton_ClearMessages.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_StartStop_Server
        '
        Me.UltraButton_StartStop_Server.AcceptsFocus = False
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_StartStop_Server.Appearance = Appearance27
        Me.UltraButton_StartStop_Server.Location = New System.Drawing.Point(569, 3)
        Me.UltraButton_StartStop_Server.Name = "UltraButton_StartStop_Server"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_StartStop_Server.PressedAppearance = Appearance1
        Me.UltraButton_StartStop_Server.Size = New System.Drawing.Size(201, 72)
        Me.UltraButton_StartStop_Server.TabIndex = 3
        Me.UltraButton_StartStop_Server.Text = "xStart Stop server"
        Me.UltraButton_StartStop_Server.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_opt
        '
        Me.lbl_F_opt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_opt.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_opt.Location = New System.Drawing.Point(0, 693)
        Me.lbl_F_opt.Name = "lbl_F_opt"
        Me.lbl_F_opt.Size = New System.Drawing.Size(1001, 26)
        Me.lbl_F_opt.TabIndex = 6
        Me.lbl_F_opt.Text = "xxx F4 - Start Stop server    F8 - Clear messages    ESC - Izlaz"
        Me.lbl_F_opt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(12, 12)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(420, 72)
        Me.PictureBoxMain.TabIndex = 29
        Me.PictureBoxMain.TabStop = False
        '
        'frm_Service_Pod_And_ANDROID_SERVER_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.groupBox_connection)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_F_opt)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Controls.Add(Me.groupBox_threads)
        Me.Controls.Add(Me.groupBox_debug)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_And_ANDROID_SERVER_Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_And_ANDROID_SERVER_Main"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.groupBox_threads.ResumeLayout(False)
        Me.groupBox_debug.ResumeLayout(False)
        Me.groupBox_debug.PerformLayout()
        Me.groupBox_connection.ResumeLayout(False)
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Private WithEvents groupBox_threads As System.Windows.Forms.GroupBox
    Private WithEvents lbl_appThreadsNr As System.Windows.Forms.Label
    Private WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Private WithEvents lbl_listenthread As System.Windows.Forms.Label
    Private WithEvents lbl_mainthread As System.Windows.Forms.Label
    Private WithEvents lbl_stat_7 As System.Windows.Forms.Label
    Private WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Private WithEvents groupBox_debug As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_debug_yes_no As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_8 As System.Windows.Forms.Label
    Friend WithEvents txt_debug As System.Windows.Forms.TextBox
    Private WithEvents groupBox_connection As System.Windows.Forms.GroupBox
    Private WithEvents lbl_server_address As System.Windows.Forms.Label
    Private WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Private WithEvents lbl_port_number As System.Windows.Forms.Label
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Private WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_ClearMessages As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_StartStop_Server As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_opt As System.Windows.Forms.Label
    Friend WithEvents UltraButton_DebugMessages As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Settings As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_auto_start As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
End Class
