<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl_STOL
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControl_STOL))
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btn_main_kalkulator = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_lista_otv_racuna = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_dodjela_racuna = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_dorlavio2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_dorlavio1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_time = New Infragistics.Win.Misc.UltraLabel()
        Me.btn_refresh = New Infragistics.Win.Misc.UltraButton()
        Me.panel_back_1 = New Infragistics.Win.Misc.UltraPanel()
        Me.panel_MAIN = New System.Windows.Forms.Panel()
        Me.panel_SUB_STOLOVI = New System.Windows.Forms.Panel()
        Me.panel_SUB_TERASE = New System.Windows.Forms.Panel()
        Me.Panel_MainTextBoxes = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel_Sub_MainTextBoxes = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_stat1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TextBox_stol = New System.Windows.Forms.TextBox()
        Me.lbl_fiskalizacija_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nap_posl_prostor_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_certifikat_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nap_uredaj_settings = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_konobar = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_stat2 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel_MainButtons = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel_Sub_MainButtons = New Infragistics.Win.Misc.UltraPanel()
        Me.btn_main_ladica = New Infragistics.Win.Misc.UltraButton()
        Me.btn_main_povratak = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_opt_1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_F_opt_2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_ObjectName = New Infragistics.Win.Misc.UltraLabel()
        Me.PictureBoxLogo = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.lbl_ObjectType = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel_Bottom = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_BluePOS_server_activity = New Infragistics.Win.Misc.UltraLabel()
        Me.panel_back_1.ClientArea.SuspendLayout()
        Me.panel_back_1.SuspendLayout()
        Me.panel_MAIN.SuspendLayout()
        Me.Panel_MainTextBoxes.ClientArea.SuspendLayout()
        Me.Panel_MainTextBoxes.SuspendLayout()
        Me.Panel_Sub_MainTextBoxes.ClientArea.SuspendLayout()
        Me.Panel_Sub_MainTextBoxes.SuspendLayout()
        Me.Panel_MainButtons.ClientArea.SuspendLayout()
        Me.Panel_MainButtons.SuspendLayout()
        Me.Panel_Sub_MainButtons.ClientArea.SuspendLayout()
        Me.Panel_Sub_MainButtons.SuspendLayout()
        Me.Panel_Bottom.ClientArea.SuspendLayout()
        Me.Panel_Bottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_main_kalkulator
        '
        Me.btn_main_kalkulator.AcceptsFocus = False
        Appearance61.BackColor = System.Drawing.Color.SteelBlue
        Appearance61.BackColor2 = System.Drawing.Color.Black
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.ForeColor = System.Drawing.Color.White
        Me.btn_main_kalkulator.Appearance = Appearance61
        Me.btn_main_kalkulator.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_main_kalkulator.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_kalkulator.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_main_kalkulator.Location = New System.Drawing.Point(420, 5)
        Me.btn_main_kalkulator.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_main_kalkulator.Name = "btn_main_kalkulator"
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_main_kalkulator.PressedAppearance = Appearance48
        Me.btn_main_kalkulator.Size = New System.Drawing.Size(110, 50)
        Me.btn_main_kalkulator.TabIndex = 4
        Me.btn_main_kalkulator.Text = "X Kalkulator"
        Me.btn_main_kalkulator.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_lista_otv_racuna
        '
        Me.btn_main_lista_otv_racuna.AcceptsFocus = False
        Appearance47.BackColor = System.Drawing.Color.SteelBlue
        Appearance47.BackColor2 = System.Drawing.Color.Black
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.White
        Me.btn_main_lista_otv_racuna.Appearance = Appearance47
        Me.btn_main_lista_otv_racuna.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_main_lista_otv_racuna.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_lista_otv_racuna.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_main_lista_otv_racuna.Location = New System.Drawing.Point(297, 5)
        Me.btn_main_lista_otv_racuna.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_main_lista_otv_racuna.Name = "btn_main_lista_otv_racuna"
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_main_lista_otv_racuna.PressedAppearance = Appearance2
        Me.btn_main_lista_otv_racuna.Size = New System.Drawing.Size(110, 50)
        Me.btn_main_lista_otv_racuna.TabIndex = 1
        Me.btn_main_lista_otv_racuna.Text = "X Otvoreni racuni"
        Me.btn_main_lista_otv_racuna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_dodjela_racuna
        '
        Me.btn_main_dodjela_racuna.AcceptsFocus = False
        Appearance1.BackColor = System.Drawing.Color.SteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.btn_main_dodjela_racuna.Appearance = Appearance1
        Me.btn_main_dodjela_racuna.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_main_dodjela_racuna.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_dodjela_racuna.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_main_dodjela_racuna.Location = New System.Drawing.Point(173, 5)
        Me.btn_main_dodjela_racuna.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_main_dodjela_racuna.Name = "btn_main_dodjela_racuna"
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_main_dodjela_racuna.PressedAppearance = Appearance3
        Me.btn_main_dodjela_racuna.Size = New System.Drawing.Size(110, 50)
        Me.btn_main_dodjela_racuna.TabIndex = 0
        Me.btn_main_dodjela_racuna.Text = "X Dodjela racuna"
        Me.btn_main_dodjela_racuna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_dorlavio2
        '
        Me.lbl_dorlavio2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance5.TextVAlignAsString = "Middle"
        Me.lbl_dorlavio2.Appearance = Appearance5
        Me.lbl_dorlavio2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_dorlavio2.Location = New System.Drawing.Point(877, 7)
        Me.lbl_dorlavio2.Name = "lbl_dorlavio2"
        Me.lbl_dorlavio2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_dorlavio2.Size = New System.Drawing.Size(120, 33)
        Me.lbl_dorlavio2.TabIndex = 3
        Me.lbl_dorlavio2.Text = "x www.primjer.example"
        '
        'lbl_dorlavio1
        '
        Me.lbl_dorlavio1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(125, Byte), Integer))
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance7.TextVAlignAsString = "Middle"
        Me.lbl_dorlavio1.Appearance = Appearance7
        Me.lbl_dorlavio1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_dorlavio1.Location = New System.Drawing.Point(767, 7)
        Me.lbl_dorlavio1.Name = "lbl_dorlavio1"
        Me.lbl_dorlavio1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_dorlavio1.Size = New System.Drawing.Size(108, 33)
        Me.lbl_dorlavio1.TabIndex = 2
        Me.lbl_dorlavio1.Text = "x Primjer d.o.o."
        '
        'lbl_time
        '
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance4.TextVAlignAsString = "Middle"
        Me.lbl_time.Appearance = Appearance4
        Me.lbl_time.Font = New System.Drawing.Font("Tahoma", 15.75!)
        Me.lbl_time.Location = New System.Drawing.Point(8, 7)
        Me.lbl_time.Name = "lbl_time"
        Me.lbl_time.Size = New System.Drawing.Size(224, 33)
        Me.lbl_time.TabIndex = 0
        Me.lbl_time.Text = "x 21.09.2009 13:34"
        '
        'btn_refresh
        '
        Me.btn_refresh.AcceptsFocus = False
        Appearance6.BackColor = System.Drawing.Color.SteelBlue
        Appearance6.BackColor2 = System.Drawing.Color.Black
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.btn_refresh.Appearance = Appearance6
        Me.btn_refresh.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_refresh.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_refresh.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_refresh.Location = New System.Drawing.Point(543, 5)
        Me.btn_refresh.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_refresh.Name = "btn_refresh"
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_refresh.PressedAppearance = Appearance62
        Me.btn_refresh.Size = New System.Drawing.Size(110, 50)
        Me.btn_refresh.TabIndex = 6
        Me.btn_refresh.Text = "X Osvjezi podatke"
        Me.btn_refresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_back_1
        '
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.panel_back_1.Appearance = Appearance63
        '
        'panel_back_1.ClientArea
        '
        Me.panel_back_1.ClientArea.Controls.Add(Me.panel_MAIN)
        Me.panel_back_1.ClientArea.Controls.Add(Me.Panel_MainTextBoxes)
        Me.panel_back_1.ClientArea.Controls.Add(Me.Panel_MainButtons)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_ObjectName)
        Me.panel_back_1.ClientArea.Controls.Add(Me.PictureBoxLogo)
        Me.panel_back_1.ClientArea.Controls.Add(Me.lbl_ObjectType)
        Me.panel_back_1.ClientArea.Controls.Add(Me.Panel_Bottom)
        Me.panel_back_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_back_1.Location = New System.Drawing.Point(0, 0)
        Me.panel_back_1.Name = "panel_back_1"
        Me.panel_back_1.Size = New System.Drawing.Size(1000, 720)
        Me.panel_back_1.TabIndex = 0
        '
        'panel_MAIN
        '
        Me.panel_MAIN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_MAIN.BackColor = System.Drawing.Color.LightGray
        Me.panel_MAIN.Controls.Add(Me.panel_SUB_STOLOVI)
        Me.panel_MAIN.Controls.Add(Me.panel_SUB_TERASE)
        Me.panel_MAIN.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.panel_MAIN.Location = New System.Drawing.Point(7, 46)
        Me.panel_MAIN.Name = "panel_MAIN"
        Me.panel_MAIN.Size = New System.Drawing.Size(986, 500)
        Me.panel_MAIN.TabIndex = 10
        '
        'panel_SUB_STOLOVI
        '
        Me.panel_SUB_STOLOVI.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.panel_SUB_STOLOVI.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.panel_SUB_STOLOVI.Location = New System.Drawing.Point(22, 20)
        Me.panel_SUB_STOLOVI.Name = "panel_SUB_STOLOVI"
        Me.panel_SUB_STOLOVI.Size = New System.Drawing.Size(469, 176)
        Me.panel_SUB_STOLOVI.TabIndex = 0
        '
        'panel_SUB_TERASE
        '
        Me.panel_SUB_TERASE.BackColor = System.Drawing.Color.Gray
        Me.panel_SUB_TERASE.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.panel_SUB_TERASE.Location = New System.Drawing.Point(22, 227)
        Me.panel_SUB_TERASE.Name = "panel_SUB_TERASE"
        Me.panel_SUB_TERASE.Size = New System.Drawing.Size(469, 22)
        Me.panel_SUB_TERASE.TabIndex = 1
        '
        'Panel_MainTextBoxes
        '
        Me.Panel_MainTextBoxes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'Panel_MainTextBoxes.ClientArea
        '
        Me.Panel_MainTextBoxes.ClientArea.Controls.Add(Me.Panel_Sub_MainTextBoxes)
        Me.Panel_MainTextBoxes.Location = New System.Drawing.Point(3, 549)
        Me.Panel_MainTextBoxes.Name = "Panel_MainTextBoxes"
        Me.Panel_MainTextBoxes.Size = New System.Drawing.Size(994, 64)
        Me.Panel_MainTextBoxes.TabIndex = 7
        '
        'Panel_Sub_MainTextBoxes
        '
        '
        'Panel_Sub_MainTextBoxes.ClientArea
        '
        Me.Panel_Sub_MainTextBoxes.ClientArea.Controls.Add(Me.lbl_stat1)
        Me.Panel_Sub_MainTextBoxes.ClientArea.Controls.Add(Me.TextBox_stol)
        Me.Panel_Sub_MainTextBoxes.ClientArea.Controls.Add(Me.lbl_fiskalizacija_settings)
        Me.Panel_Sub_MainTextBoxes.ClientArea.Controls.Add(Me.lbl_nap_posl_prostor_settings)
        Me.Panel_Sub_MainTextBoxes.ClientArea.Controls.Add(Me.lbl_certifikat_settings)
        Me.Panel_Sub_MainTextBoxes.ClientArea.Controls.Add(Me.lbl_nap_uredaj_settings)
        Me.Panel_Sub_MainTextBoxes.ClientArea.Controls.Add(Me.lbl_konobar)
        Me.Panel_Sub_MainTextBoxes.ClientArea.Controls.Add(Me.lbl_stat2)
        Me.Panel_Sub_MainTextBoxes.Location = New System.Drawing.Point(20, 0)
        Me.Panel_Sub_MainTextBoxes.Name = "Panel_Sub_MainTextBoxes"
        Me.Panel_Sub_MainTextBoxes.Size = New System.Drawing.Size(979, 64)
        Me.Panel_Sub_MainTextBoxes.TabIndex = 0
        '
        'lbl_stat1
        '
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance34.TextVAlignAsString = "Middle"
        Me.lbl_stat1.Appearance = Appearance34
        Me.lbl_stat1.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_stat1.Location = New System.Drawing.Point(275, 32)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(170, 28)
        Me.lbl_stat1.TabIndex = 11
        Me.lbl_stat1.Text = "x Stol:"
        '
        'TextBox_stol
        '
        Me.TextBox_stol.BackColor = System.Drawing.Color.White
        Me.TextBox_stol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_stol.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox_stol.ForeColor = System.Drawing.Color.Black
        Me.TextBox_stol.Location = New System.Drawing.Point(447, 30)
        Me.TextBox_stol.MaxLength = 5
        Me.TextBox_stol.Name = "TextBox_stol"
        Me.TextBox_stol.Size = New System.Drawing.Size(233, 33)
        Me.TextBox_stol.TabIndex = 12
        '
        'lbl_fiskalizacija_settings
        '
        Me.lbl_fiskalizacija_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance35.TextHAlignAsString = "Left"
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance35.TextVAlignAsString = "Middle"
        Me.lbl_fiskalizacija_settings.Appearance = Appearance35
        Me.lbl_fiskalizacija_settings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_fiskalizacija_settings.Location = New System.Drawing.Point(8, 16)
        Me.lbl_fiskalizacija_settings.Name = "lbl_fiskalizacija_settings"
        Me.lbl_fiskalizacija_settings.Size = New System.Drawing.Size(181, 16)
        Me.lbl_fiskalizacija_settings.TabIndex = 7
        Me.lbl_fiskalizacija_settings.Text = "x Fiskalizacija:DA  DEMO"
        '
        'lbl_nap_posl_prostor_settings
        '
        Me.lbl_nap_posl_prostor_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance11.TextVAlignAsString = "Middle"
        Me.lbl_nap_posl_prostor_settings.Appearance = Appearance11
        Me.lbl_nap_posl_prostor_settings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_nap_posl_prostor_settings.Location = New System.Drawing.Point(789, 16)
        Me.lbl_nap_posl_prostor_settings.Name = "lbl_nap_posl_prostor_settings"
        Me.lbl_nap_posl_prostor_settings.Size = New System.Drawing.Size(181, 16)
        Me.lbl_nap_posl_prostor_settings.TabIndex = 9
        Me.lbl_nap_posl_prostor_settings.Text = "X Posl.Prostor: Poslovnica 1"
        '
        'lbl_certifikat_settings
        '
        Me.lbl_certifikat_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance36.TextHAlignAsString = "Left"
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance36.TextVAlignAsString = "Middle"
        Me.lbl_certifikat_settings.Appearance = Appearance36
        Me.lbl_certifikat_settings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_certifikat_settings.Location = New System.Drawing.Point(8, 33)
        Me.lbl_certifikat_settings.Name = "lbl_certifikat_settings"
        Me.lbl_certifikat_settings.Size = New System.Drawing.Size(181, 16)
        Me.lbl_certifikat_settings.TabIndex = 8
        Me.lbl_certifikat_settings.Text = "x Certifikat: Greška DEMO"
        '
        'lbl_nap_uredaj_settings
        '
        Me.lbl_nap_uredaj_settings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(163, Byte), Integer), CType(CType(202, Byte), Integer))
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance38.TextVAlignAsString = "Middle"
        Me.lbl_nap_uredaj_settings.Appearance = Appearance38
        Me.lbl_nap_uredaj_settings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_nap_uredaj_settings.Location = New System.Drawing.Point(789, 33)
        Me.lbl_nap_uredaj_settings.Name = "lbl_nap_uredaj_settings"
        Me.lbl_nap_uredaj_settings.Size = New System.Drawing.Size(181, 16)
        Me.lbl_nap_uredaj_settings.TabIndex = 10
        Me.lbl_nap_uredaj_settings.Text = "X Nap.uređaj: 123     Slij: P"
        '
        'lbl_konobar
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance14.TextVAlignAsString = "Middle"
        Me.lbl_konobar.Appearance = Appearance14
        Me.lbl_konobar.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_konobar.Location = New System.Drawing.Point(447, 3)
        Me.lbl_konobar.Name = "lbl_konobar"
        Me.lbl_konobar.Size = New System.Drawing.Size(305, 28)
        Me.lbl_konobar.TabIndex = 1
        Me.lbl_konobar.Text = "x ime konobara"
        '
        'lbl_stat2
        '
        Appearance37.TextHAlignAsString = "Right"
        Appearance37.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance37.TextVAlignAsString = "Middle"
        Me.lbl_stat2.Appearance = Appearance37
        Me.lbl_stat2.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_stat2.Location = New System.Drawing.Point(275, 3)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(170, 28)
        Me.lbl_stat2.TabIndex = 0
        Me.lbl_stat2.Text = "x Naziv Konobara:"
        '
        'Panel_MainButtons
        '
        Me.Panel_MainButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'Panel_MainButtons.ClientArea
        '
        Me.Panel_MainButtons.ClientArea.Controls.Add(Me.Panel_Sub_MainButtons)
        Me.Panel_MainButtons.ClientArea.Controls.Add(Me.lbl_F_opt_1)
        Me.Panel_MainButtons.ClientArea.Controls.Add(Me.lbl_F_opt_2)
        Me.Panel_MainButtons.Location = New System.Drawing.Point(3, 615)
        Me.Panel_MainButtons.Name = "Panel_MainButtons"
        Me.Panel_MainButtons.Size = New System.Drawing.Size(994, 60)
        Me.Panel_MainButtons.TabIndex = 8
        '
        'Panel_Sub_MainButtons
        '
        Me.Panel_Sub_MainButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'Panel_Sub_MainButtons.ClientArea
        '
        Me.Panel_Sub_MainButtons.ClientArea.Controls.Add(Me.btn_main_ladica)
        Me.Panel_Sub_MainButtons.ClientArea.Controls.Add(Me.btn_main_povratak)
        Me.Panel_Sub_MainButtons.ClientArea.Controls.Add(Me.btn_refresh)
        Me.Panel_Sub_MainButtons.ClientArea.Controls.Add(Me.btn_main_dodjela_racuna)
        Me.Panel_Sub_MainButtons.ClientArea.Controls.Add(Me.btn_main_kalkulator)
        Me.Panel_Sub_MainButtons.ClientArea.Controls.Add(Me.btn_main_lista_otv_racuna)
        Me.Panel_Sub_MainButtons.Location = New System.Drawing.Point(20, 0)
        Me.Panel_Sub_MainButtons.Name = "Panel_Sub_MainButtons"
        Me.Panel_Sub_MainButtons.Size = New System.Drawing.Size(955, 60)
        Me.Panel_Sub_MainButtons.TabIndex = 0
        '
        'btn_main_ladica
        '
        Me.btn_main_ladica.AcceptsFocus = False
        Appearance8.BackColor = System.Drawing.Color.SteelBlue
        Appearance8.BackColor2 = System.Drawing.Color.Black
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.btn_main_ladica.Appearance = Appearance8
        Me.btn_main_ladica.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_main_ladica.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_ladica.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_main_ladica.Location = New System.Drawing.Point(666, 5)
        Me.btn_main_ladica.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_main_ladica.Name = "btn_main_ladica"
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_main_ladica.PressedAppearance = Appearance9
        Me.btn_main_ladica.Size = New System.Drawing.Size(110, 50)
        Me.btn_main_ladica.TabIndex = 8
        Me.btn_main_ladica.Text = "X Ladica"
        Me.btn_main_ladica.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_main_povratak
        '
        Me.btn_main_povratak.AcceptsFocus = False
        Appearance10.BackColor = System.Drawing.Color.SteelBlue
        Appearance10.BackColor2 = System.Drawing.Color.Black
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.btn_main_povratak.Appearance = Appearance10
        Me.btn_main_povratak.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_main_povratak.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_main_povratak.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_main_povratak.Location = New System.Drawing.Point(790, 5)
        Me.btn_main_povratak.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_main_povratak.Name = "btn_main_povratak"
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_main_povratak.PressedAppearance = Appearance15
        Me.btn_main_povratak.Size = New System.Drawing.Size(110, 50)
        Me.btn_main_povratak.TabIndex = 7
        Me.btn_main_povratak.Text = "X Povratak"
        Me.btn_main_povratak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_opt_1
        '
        Me.lbl_F_opt_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.ForeColor = System.Drawing.Color.Gold
        Appearance12.TextHAlignAsString = "Center"
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance12.TextVAlignAsString = "Middle"
        Me.lbl_F_opt_1.Appearance = Appearance12
        Me.lbl_F_opt_1.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_F_opt_1.Location = New System.Drawing.Point(4, 5)
        Me.lbl_F_opt_1.Name = "lbl_F_opt_1"
        Me.lbl_F_opt_1.Size = New System.Drawing.Size(987, 26)
        Me.lbl_F_opt_1.TabIndex = 13
        Me.lbl_F_opt_1.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena pod" & _
            "ataka"
        '
        'lbl_F_opt_2
        '
        Me.lbl_F_opt_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.ForeColor = System.Drawing.Color.Gold
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance13.TextVAlignAsString = "Middle"
        Me.lbl_F_opt_2.Appearance = Appearance13
        Me.lbl_F_opt_2.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_F_opt_2.Location = New System.Drawing.Point(4, 31)
        Me.lbl_F_opt_2.Name = "lbl_F_opt_2"
        Me.lbl_F_opt_2.Size = New System.Drawing.Size(987, 26)
        Me.lbl_F_opt_2.TabIndex = 14
        Me.lbl_F_opt_2.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena pod" & _
            "ataka"
        '
        'lbl_ObjectName
        '
        Me.lbl_ObjectName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance16.TextVAlignAsString = "Middle"
        Me.lbl_ObjectName.Appearance = Appearance16
        Me.lbl_ObjectName.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_ObjectName.Location = New System.Drawing.Point(178, 4)
        Me.lbl_ObjectName.Name = "lbl_ObjectName"
        Me.lbl_ObjectName.Size = New System.Drawing.Size(449, 36)
        Me.lbl_ObjectName.TabIndex = 1
        Me.lbl_ObjectName.Text = "GOSTIONICA MASLINA"
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxLogo.BorderShadowColor = System.Drawing.Color.Empty
        Me.PictureBoxLogo.Image = CType(resources.GetObject("PictureBoxLogo.Image"), Object)
        Me.PictureBoxLogo.Location = New System.Drawing.Point(887, 6)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.Size = New System.Drawing.Size(110, 30)
        Me.PictureBoxLogo.TabIndex = 5
        '
        'lbl_ObjectType
        '
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance39.TextVAlignAsString = "Middle"
        Me.lbl_ObjectType.Appearance = Appearance39
        Me.lbl_ObjectType.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.lbl_ObjectType.Location = New System.Drawing.Point(3, 4)
        Me.lbl_ObjectType.Name = "lbl_ObjectType"
        Me.lbl_ObjectType.Size = New System.Drawing.Size(174, 36)
        Me.lbl_ObjectType.TabIndex = 0
        Me.lbl_ObjectType.Text = "x PECENJARNICA"
        '
        'Panel_Bottom
        '
        Me.Panel_Bottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer), CType(CType(47, Byte), Integer))
        Appearance40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_Bottom.Appearance = Appearance40
        '
        'Panel_Bottom.ClientArea
        '
        Me.Panel_Bottom.ClientArea.Controls.Add(Me.lbl_BluePOS_server_activity)
        Me.Panel_Bottom.ClientArea.Controls.Add(Me.lbl_time)
        Me.Panel_Bottom.ClientArea.Controls.Add(Me.lbl_dorlavio2)
        Me.Panel_Bottom.ClientArea.Controls.Add(Me.lbl_dorlavio1)
        Me.Panel_Bottom.Location = New System.Drawing.Point(0, 674)
        Me.Panel_Bottom.Name = "Panel_Bottom"
        Me.Panel_Bottom.Size = New System.Drawing.Size(1000, 46)
        Me.Panel_Bottom.TabIndex = 9
        '
        'lbl_BluePOS_server_activity
        '
        Me.lbl_BluePOS_server_activity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance64.ForeColor = System.Drawing.Color.White
        Appearance64.TextHAlignAsString = "Center"
        Appearance64.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance64.TextVAlignAsString = "Middle"
        Me.lbl_BluePOS_server_activity.Appearance = Appearance64
        Me.lbl_BluePOS_server_activity.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_BluePOS_server_activity.Location = New System.Drawing.Point(292, 7)
        Me.lbl_BluePOS_server_activity.Name = "lbl_BluePOS_server_activity"
        Me.lbl_BluePOS_server_activity.Size = New System.Drawing.Size(459, 33)
        Me.lbl_BluePOS_server_activity.TabIndex = 3
        Me.lbl_BluePOS_server_activity.Text = "x Narudzba - Stol 12, Kon: Pero Perićj koji moze ici u par linija"
        Me.lbl_BluePOS_server_activity.Visible = False
        '
        'UserControl_STOL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.panel_back_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "UserControl_STOL"
        Me.Size = New System.Drawing.Size(1000, 720)
        Me.panel_back_1.ClientArea.ResumeLayout(False)
        Me.panel_back_1.ResumeLayout(False)
        Me.panel_MAIN.ResumeLayout(False)
        Me.Panel_MainTextBoxes.ClientArea.ResumeLayout(False)
        Me.Panel_MainTextBoxes.ResumeLayout(False)
        Me.Panel_Sub_MainTextBoxes.ClientArea.ResumeLayout(False)
        Me.Panel_Sub_MainTextBoxes.ClientArea.PerformLayout()
        Me.Panel_Sub_MainTextBoxes.ResumeLayout(False)
        Me.Panel_MainButtons.ClientArea.ResumeLayout(False)
        Me.Panel_MainButtons.ResumeLayout(False)
        Me.Panel_Sub_MainButtons.ClientArea.ResumeLayout(False)
        Me.Panel_Sub_MainButtons.ResumeLayout(False)
        Me.Panel_Bottom.ClientArea.ResumeLayout(False)
        Me.Panel_Bottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_main_kalkulator As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_main_lista_otv_racuna As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_main_dodjela_racuna As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_refresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents panel_back_1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lbl_ObjectType As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_BluePOS_server_activity As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_ObjectName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PictureBoxLogo As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents Panel_MainTextBoxes As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lbl_stat2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_konobar As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel_Sub_MainTextBoxes As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel_MainButtons As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel_Sub_MainButtons As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lbl_dorlavio2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_time As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_dorlavio1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel_Bottom As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lbl_F_opt_1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_F_opt_2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_fiskalizacija_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_nap_posl_prostor_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_certifikat_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_nap_uredaj_settings As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_stat1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TextBox_stol As System.Windows.Forms.TextBox
    Friend WithEvents btn_main_povratak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_main_ladica As Infragistics.Win.Misc.UltraButton
    Friend WithEvents panel_MAIN As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_STOLOVI As System.Windows.Forms.Panel
    Friend WithEvents panel_SUB_TERASE As System.Windows.Forms.Panel

End Class
