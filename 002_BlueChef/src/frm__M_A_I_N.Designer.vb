<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm__M_A_I_N
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm__M_A_I_N))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.panel_buttons = New System.Windows.Forms.Panel()
        Me.btn_demo = New Infragistics.Win.Misc.UltraButton()
        Me.btn_slide_last = New Infragistics.Win.Misc.UltraButton()
        Me.btn_slide_right = New Infragistics.Win.Misc.UltraButton()
        Me.btn_slide_left = New Infragistics.Win.Misc.UltraButton()
        Me.btn_slide_first = New Infragistics.Win.Misc.UltraButton()
        Me.btn_settings = New Infragistics.Win.Misc.UltraButton()
        Me.btn_exit = New Infragistics.Win.Misc.UltraButton()
        Me.btn_refresh = New Infragistics.Win.Misc.UltraButton()
        Me.btn_sve_narudzbe = New Infragistics.Win.Misc.UltraButton()
        Me.btn_info = New Infragistics.Win.Misc.UltraButton()
        Me.panel_left = New System.Windows.Forms.Panel()
        Me.lbl_update_error = New System.Windows.Forms.Label()
        Me.lbl_dorlavio2 = New System.Windows.Forms.Label()
        Me.lbl_dorlavio1 = New System.Windows.Forms.Label()
        Me.lbl_time = New System.Windows.Forms.Label()
        Me.lbl_date = New System.Windows.Forms.Label()
        Me.lbl_narudzbe_cekanje = New System.Windows.Forms.Label()
        Me.lbl_narudzbe_gotovo = New System.Windows.Forms.Label()
        Me.lbl_stat_azurirano = New System.Windows.Forms.Label()
        Me.lbl_narudzbe_ukupno = New System.Windows.Forms.Label()
        Me.lbl_update_time = New System.Windows.Forms.Label()
        Me.lbl_stat_gotovo = New System.Windows.Forms.Label()
        Me.lbl_items_gotovo = New System.Windows.Forms.Label()
        Me.lbl_stat_cekanje = New System.Windows.Forms.Label()
        Me.lbl_items_cekanje = New System.Windows.Forms.Label()
        Me.lbl_stat_ukupno = New System.Windows.Forms.Label()
        Me.lbl_items_ukupno = New System.Windows.Forms.Label()
        Me.picbox_logo = New System.Windows.Forms.PictureBox()
        Me.My_FlowLayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.TimerTime = New System.Windows.Forms.Timer(Me.components)
        Me.panel_back = New System.Windows.Forms.Panel()
        Me.panel_flow_background = New System.Windows.Forms.Panel()
        Me.bw_update = New System.ComponentModel.BackgroundWorker()
        Me.Timer_Update = New System.Windows.Forms.Timer(Me.components)
        Me.panel_buttons.SuspendLayout()
        Me.panel_left.SuspendLayout()
        CType(Me.picbox_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_back.SuspendLayout()
        Me.panel_flow_background.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_buttons
        '
        Me.panel_buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_buttons.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.panel_buttons.Controls.Add(Me.btn_demo)
        Me.panel_buttons.Controls.Add(Me.btn_slide_last)
        Me.panel_buttons.Controls.Add(Me.btn_slide_right)
        Me.panel_buttons.Controls.Add(Me.btn_slide_left)
        Me.panel_buttons.Controls.Add(Me.btn_slide_first)
        Me.panel_buttons.Controls.Add(Me.btn_settings)
        Me.panel_buttons.Controls.Add(Me.btn_exit)
        Me.panel_buttons.Controls.Add(Me.btn_refresh)
        Me.panel_buttons.Controls.Add(Me.btn_sve_narudzbe)
        Me.panel_buttons.Controls.Add(Me.btn_info)
        Me.panel_buttons.Location = New System.Drawing.Point(126, 625)
        Me.panel_buttons.Name = "panel_buttons"
        Me.panel_buttons.Size = New System.Drawing.Size(847, 68)
        Me.panel_buttons.TabIndex = 2
        '
        'btn_demo
        '
        Me.btn_demo.AcceptsFocus = False
        Appearance11.BackColor = System.Drawing.Color.Gray
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_demo.Appearance = Appearance11
        Me.btn_demo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010TabItemButton
        Me.btn_demo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_demo.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.btn_demo.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_demo.Location = New System.Drawing.Point(381, 4)
        Me.btn_demo.Name = "btn_demo"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_demo.PressedAppearance = Appearance2
        Me.btn_demo.Size = New System.Drawing.Size(70, 60)
        Me.btn_demo.TabIndex = 4
        Me.btn_demo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_slide_last
        '
        Me.btn_slide_last.AcceptsFocus = False
        Appearance1.BackColor = System.Drawing.Color.Gray
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_slide_last.Appearance = Appearance1
        Me.btn_slide_last.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010TabItemButton
        Me.btn_slide_last.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_slide_last.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_slide_last.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_slide_last.Location = New System.Drawing.Point(222, 4)
        Me.btn_slide_last.Name = "btn_slide_last"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_slide_last.PressedAppearance = Appearance12
        Me.btn_slide_last.Size = New System.Drawing.Size(70, 60)
        Me.btn_slide_last.TabIndex = 3
        Me.btn_slide_last.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_slide_right
        '
        Me.btn_slide_right.AcceptsFocus = False
        Appearance15.BackColor = System.Drawing.Color.Gray
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_slide_right.Appearance = Appearance15
        Me.btn_slide_right.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010TabItemButton
        Me.btn_slide_right.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_slide_right.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_slide_right.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_slide_right.Location = New System.Drawing.Point(150, 4)
        Me.btn_slide_right.Name = "btn_slide_right"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_slide_right.PressedAppearance = Appearance16
        Me.btn_slide_right.Size = New System.Drawing.Size(70, 60)
        Me.btn_slide_right.TabIndex = 2
        Me.btn_slide_right.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_slide_left
        '
        Me.btn_slide_left.AcceptsFocus = False
        Appearance17.BackColor = System.Drawing.Color.Gray
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_slide_left.Appearance = Appearance17
        Me.btn_slide_left.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010TabItemButton
        Me.btn_slide_left.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_slide_left.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_slide_left.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_slide_left.Location = New System.Drawing.Point(77, 4)
        Me.btn_slide_left.Name = "btn_slide_left"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_slide_left.PressedAppearance = Appearance18
        Me.btn_slide_left.Size = New System.Drawing.Size(70, 60)
        Me.btn_slide_left.TabIndex = 1
        Me.btn_slide_left.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_slide_first
        '
        Me.btn_slide_first.AcceptsFocus = False
        Appearance23.BackColor = System.Drawing.Color.Gray
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_slide_first.Appearance = Appearance23
        Me.btn_slide_first.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010TabItemButton
        Me.btn_slide_first.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_slide_first.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_slide_first.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_slide_first.Location = New System.Drawing.Point(4, 4)
        Me.btn_slide_first.Name = "btn_slide_first"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_slide_first.PressedAppearance = Appearance24
        Me.btn_slide_first.Size = New System.Drawing.Size(70, 60)
        Me.btn_slide_first.TabIndex = 0
        Me.btn_slide_first.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_settings
        '
        Me.btn_settings.AcceptsFocus = False
        Appearance3.BackColor = System.Drawing.Color.Gray
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_settings.Appearance = Appearance3
        Me.btn_settings.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010TabItemButton
        Me.btn_settings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_settings.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.btn_settings.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_settings.Location = New System.Drawing.Point(598, 4)
        Me.btn_settings.Name = "btn_settings"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_settings.PressedAppearance = Appearance4
        Me.btn_settings.Size = New System.Drawing.Size(70, 60)
        Me.btn_settings.TabIndex = 7
        Me.btn_settings.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_exit
        '
        Me.btn_exit.AcceptsFocus = False
        Appearance7.BackColor = System.Drawing.Color.Gray
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_exit.Appearance = Appearance7
        Me.btn_exit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010TabItemButton
        Me.btn_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_exit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_exit.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_exit.Location = New System.Drawing.Point(742, 4)
        Me.btn_exit.Name = "btn_exit"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_exit.PressedAppearance = Appearance8
        Me.btn_exit.Size = New System.Drawing.Size(70, 60)
        Me.btn_exit.TabIndex = 9
        Me.btn_exit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_refresh
        '
        Me.btn_refresh.AcceptsFocus = False
        Appearance9.BackColor = System.Drawing.Color.Gray
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_refresh.Appearance = Appearance9
        Me.btn_refresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010TabItemButton
        Me.btn_refresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_refresh.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.btn_refresh.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_refresh.Location = New System.Drawing.Point(526, 4)
        Me.btn_refresh.Name = "btn_refresh"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_refresh.PressedAppearance = Appearance10
        Me.btn_refresh.Size = New System.Drawing.Size(70, 60)
        Me.btn_refresh.TabIndex = 6
        Me.btn_refresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_sve_narudzbe
        '
        Me.btn_sve_narudzbe.AcceptsFocus = False
        Appearance19.BackColor = System.Drawing.Color.Gray
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_sve_narudzbe.Appearance = Appearance19
        Me.btn_sve_narudzbe.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010TabItemButton
        Me.btn_sve_narudzbe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sve_narudzbe.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.btn_sve_narudzbe.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_sve_narudzbe.Location = New System.Drawing.Point(454, 4)
        Me.btn_sve_narudzbe.Name = "btn_sve_narudzbe"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_sve_narudzbe.PressedAppearance = Appearance20
        Me.btn_sve_narudzbe.Size = New System.Drawing.Size(70, 60)
        Me.btn_sve_narudzbe.TabIndex = 5
        Me.btn_sve_narudzbe.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_info
        '
        Me.btn_info.AcceptsFocus = False
        Appearance13.BackColor = System.Drawing.Color.Gray
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_info.Appearance = Appearance13
        Me.btn_info.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010TabItemButton
        Me.btn_info.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_info.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.btn_info.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_info.Location = New System.Drawing.Point(670, 4)
        Me.btn_info.Name = "btn_info"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_info.PressedAppearance = Appearance14
        Me.btn_info.Size = New System.Drawing.Size(70, 60)
        Me.btn_info.TabIndex = 8
        Me.btn_info.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_left
        '
        Me.panel_left.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panel_left.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.panel_left.Controls.Add(Me.lbl_update_error)
        Me.panel_left.Controls.Add(Me.lbl_dorlavio2)
        Me.panel_left.Controls.Add(Me.lbl_dorlavio1)
        Me.panel_left.Controls.Add(Me.lbl_time)
        Me.panel_left.Controls.Add(Me.lbl_date)
        Me.panel_left.Controls.Add(Me.lbl_narudzbe_cekanje)
        Me.panel_left.Controls.Add(Me.lbl_narudzbe_gotovo)
        Me.panel_left.Controls.Add(Me.lbl_stat_azurirano)
        Me.panel_left.Controls.Add(Me.lbl_narudzbe_ukupno)
        Me.panel_left.Controls.Add(Me.lbl_update_time)
        Me.panel_left.Controls.Add(Me.lbl_stat_gotovo)
        Me.panel_left.Controls.Add(Me.lbl_items_gotovo)
        Me.panel_left.Controls.Add(Me.lbl_stat_cekanje)
        Me.panel_left.Controls.Add(Me.lbl_items_cekanje)
        Me.panel_left.Controls.Add(Me.lbl_stat_ukupno)
        Me.panel_left.Controls.Add(Me.lbl_items_ukupno)
        Me.panel_left.Controls.Add(Me.picbox_logo)
        Me.panel_left.Location = New System.Drawing.Point(0, 0)
        Me.panel_left.Name = "panel_left"
        Me.panel_left.Size = New System.Drawing.Size(126, 693)
        Me.panel_left.TabIndex = 0
        '
        'lbl_update_error
        '
        Me.lbl_update_error.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_update_error.AutoEllipsis = True
        Me.lbl_update_error.ForeColor = System.Drawing.Color.Red
        Me.lbl_update_error.Location = New System.Drawing.Point(4, 527)
        Me.lbl_update_error.Name = "lbl_update_error"
        Me.lbl_update_error.Size = New System.Drawing.Size(118, 82)
        Me.lbl_update_error.TabIndex = 13
        Me.lbl_update_error.Text = "x Error label goes here Error label goes here Error label goes here Error label g" & _
    "oes here"
        Me.lbl_update_error.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_dorlavio2
        '
        Me.lbl_dorlavio2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_dorlavio2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_dorlavio2.Location = New System.Drawing.Point(4, 631)
        Me.lbl_dorlavio2.Name = "lbl_dorlavio2"
        Me.lbl_dorlavio2.Size = New System.Drawing.Size(118, 20)
        Me.lbl_dorlavio2.TabIndex = 15
        Me.lbl_dorlavio2.Text = "x www.example-soft.example"
        Me.lbl_dorlavio2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_dorlavio1
        '
        Me.lbl_dorlavio1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_dorlavio1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_dorlavio1.Location = New System.Drawing.Point(4, 610)
        Me.lbl_dorlavio1.Name = "lbl_dorlavio1"
        Me.lbl_dorlavio1.Size = New System.Drawing.Size(118, 20)
        Me.lbl_dorlavio1.TabIndex = 14
        Me.lbl_dorlavio1.Text = "x Example Soft d.o.o."
        Me.lbl_dorlavio1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_time
        '
        Me.lbl_time.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_time.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_time.Location = New System.Drawing.Point(4, 31)
        Me.lbl_time.Name = "lbl_time"
        Me.lbl_time.Size = New System.Drawing.Size(118, 28)
        Me.lbl_time.TabIndex = 1
        Me.lbl_time.Text = "x 13:34"
        Me.lbl_time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_date
        '
        Me.lbl_date.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_date.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_date.Location = New System.Drawing.Point(4, 4)
        Me.lbl_date.Name = "lbl_date"
        Me.lbl_date.Size = New System.Drawing.Size(118, 26)
        Me.lbl_date.TabIndex = 0
        Me.lbl_date.Text = "x 21.09.2009"
        Me.lbl_date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_narudzbe_cekanje
        '
        Me.lbl_narudzbe_cekanje.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_narudzbe_cekanje.ForeColor = System.Drawing.Color.Gold
        Me.lbl_narudzbe_cekanje.Location = New System.Drawing.Point(4, 388)
        Me.lbl_narudzbe_cekanje.Name = "lbl_narudzbe_cekanje"
        Me.lbl_narudzbe_cekanje.Size = New System.Drawing.Size(118, 32)
        Me.lbl_narudzbe_cekanje.TabIndex = 10
        Me.lbl_narudzbe_cekanje.Text = "x123"
        Me.lbl_narudzbe_cekanje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_narudzbe_gotovo
        '
        Me.lbl_narudzbe_gotovo.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_narudzbe_gotovo.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbl_narudzbe_gotovo.Location = New System.Drawing.Point(4, 268)
        Me.lbl_narudzbe_gotovo.Name = "lbl_narudzbe_gotovo"
        Me.lbl_narudzbe_gotovo.Size = New System.Drawing.Size(118, 32)
        Me.lbl_narudzbe_gotovo.TabIndex = 7
        Me.lbl_narudzbe_gotovo.Text = "x123"
        Me.lbl_narudzbe_gotovo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_azurirano
        '
        Me.lbl_stat_azurirano.ForeColor = System.Drawing.Color.Silver
        Me.lbl_stat_azurirano.Location = New System.Drawing.Point(4, 459)
        Me.lbl_stat_azurirano.Name = "lbl_stat_azurirano"
        Me.lbl_stat_azurirano.Size = New System.Drawing.Size(118, 22)
        Me.lbl_stat_azurirano.TabIndex = 11
        Me.lbl_stat_azurirano.Text = "x Azurirano"
        Me.lbl_stat_azurirano.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_narudzbe_ukupno
        '
        Me.lbl_narudzbe_ukupno.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_narudzbe_ukupno.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_narudzbe_ukupno.Location = New System.Drawing.Point(4, 148)
        Me.lbl_narudzbe_ukupno.Name = "lbl_narudzbe_ukupno"
        Me.lbl_narudzbe_ukupno.Size = New System.Drawing.Size(118, 32)
        Me.lbl_narudzbe_ukupno.TabIndex = 4
        Me.lbl_narudzbe_ukupno.Text = "x123"
        Me.lbl_narudzbe_ukupno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_update_time
        '
        Me.lbl_update_time.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_time.ForeColor = System.Drawing.Color.Silver
        Me.lbl_update_time.Location = New System.Drawing.Point(4, 482)
        Me.lbl_update_time.Name = "lbl_update_time"
        Me.lbl_update_time.Size = New System.Drawing.Size(118, 28)
        Me.lbl_update_time.TabIndex = 12
        Me.lbl_update_time.Text = "x 13:34:30"
        Me.lbl_update_time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_gotovo
        '
        Me.lbl_stat_gotovo.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbl_stat_gotovo.Location = New System.Drawing.Point(4, 198)
        Me.lbl_stat_gotovo.Name = "lbl_stat_gotovo"
        Me.lbl_stat_gotovo.Size = New System.Drawing.Size(118, 18)
        Me.lbl_stat_gotovo.TabIndex = 5
        Me.lbl_stat_gotovo.Text = "x Gotovo"
        Me.lbl_stat_gotovo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_items_gotovo
        '
        Me.lbl_items_gotovo.Font = New System.Drawing.Font("Tahoma", 32.25!)
        Me.lbl_items_gotovo.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbl_items_gotovo.Location = New System.Drawing.Point(4, 217)
        Me.lbl_items_gotovo.Name = "lbl_items_gotovo"
        Me.lbl_items_gotovo.Size = New System.Drawing.Size(118, 50)
        Me.lbl_items_gotovo.TabIndex = 6
        Me.lbl_items_gotovo.Text = "x123"
        Me.lbl_items_gotovo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_cekanje
        '
        Me.lbl_stat_cekanje.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_cekanje.Location = New System.Drawing.Point(4, 318)
        Me.lbl_stat_cekanje.Name = "lbl_stat_cekanje"
        Me.lbl_stat_cekanje.Size = New System.Drawing.Size(118, 18)
        Me.lbl_stat_cekanje.TabIndex = 8
        Me.lbl_stat_cekanje.Text = "x Cekanje"
        Me.lbl_stat_cekanje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_items_cekanje
        '
        Me.lbl_items_cekanje.Font = New System.Drawing.Font("Tahoma", 32.25!)
        Me.lbl_items_cekanje.ForeColor = System.Drawing.Color.Gold
        Me.lbl_items_cekanje.Location = New System.Drawing.Point(4, 337)
        Me.lbl_items_cekanje.Name = "lbl_items_cekanje"
        Me.lbl_items_cekanje.Size = New System.Drawing.Size(118, 50)
        Me.lbl_items_cekanje.TabIndex = 9
        Me.lbl_items_cekanje.Text = "x123"
        Me.lbl_items_cekanje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_ukupno
        '
        Me.lbl_stat_ukupno.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_stat_ukupno.Location = New System.Drawing.Point(4, 78)
        Me.lbl_stat_ukupno.Name = "lbl_stat_ukupno"
        Me.lbl_stat_ukupno.Size = New System.Drawing.Size(118, 18)
        Me.lbl_stat_ukupno.TabIndex = 2
        Me.lbl_stat_ukupno.Text = "x Ukupno"
        Me.lbl_stat_ukupno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_items_ukupno
        '
        Me.lbl_items_ukupno.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_items_ukupno.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_items_ukupno.Location = New System.Drawing.Point(4, 97)
        Me.lbl_items_ukupno.Name = "lbl_items_ukupno"
        Me.lbl_items_ukupno.Size = New System.Drawing.Size(118, 50)
        Me.lbl_items_ukupno.TabIndex = 3
        Me.lbl_items_ukupno.Text = "x123"
        Me.lbl_items_ukupno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picbox_logo
        '
        Me.picbox_logo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picbox_logo.Image = CType(resources.GetObject("picbox_logo.Image"), System.Drawing.Image)
        Me.picbox_logo.Location = New System.Drawing.Point(4, 654)
        Me.picbox_logo.Name = "picbox_logo"
        Me.picbox_logo.Size = New System.Drawing.Size(119, 37)
        Me.picbox_logo.TabIndex = 50
        Me.picbox_logo.TabStop = False
        '
        'My_FlowLayoutPanel
        '
        Me.My_FlowLayoutPanel.BackColor = System.Drawing.Color.Gray
        Me.My_FlowLayoutPanel.Location = New System.Drawing.Point(13, 17)
        Me.My_FlowLayoutPanel.Name = "My_FlowLayoutPanel"
        Me.My_FlowLayoutPanel.Size = New System.Drawing.Size(473, 376)
        Me.My_FlowLayoutPanel.TabIndex = 1
        '
        'TimerTime
        '
        Me.TimerTime.Interval = 1000
        '
        'panel_back
        '
        Me.panel_back.BackColor = System.Drawing.Color.White
        Me.panel_back.Controls.Add(Me.panel_flow_background)
        Me.panel_back.Controls.Add(Me.panel_buttons)
        Me.panel_back.Controls.Add(Me.panel_left)
        Me.panel_back.Location = New System.Drawing.Point(5, 5)
        Me.panel_back.Name = "panel_back"
        Me.panel_back.Size = New System.Drawing.Size(973, 693)
        Me.panel_back.TabIndex = 0
        '
        'panel_flow_background
        '
        Me.panel_flow_background.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_flow_background.BackColor = System.Drawing.Color.SteelBlue
        Me.panel_flow_background.Controls.Add(Me.My_FlowLayoutPanel)
        Me.panel_flow_background.Location = New System.Drawing.Point(128, 3)
        Me.panel_flow_background.Name = "panel_flow_background"
        Me.panel_flow_background.Size = New System.Drawing.Size(842, 620)
        Me.panel_flow_background.TabIndex = 3
        '
        'bw_update
        '
        '
        'Timer_Update
        '
        Me.Timer_Update.Interval = 1000
        '
        'frm__M_A_I_N
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(990, 710)
        Me.Controls.Add(Me.panel_back)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "frm__M_A_I_N"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm__M_A_I_N"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel_buttons.ResumeLayout(False)
        Me.panel_left.ResumeLayout(False)
        CType(Me.picbox_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_back.ResumeLayout(False)
        Me.panel_flow_background.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_update_time As System.Windows.Forms.Label
    Friend WithEvents lbl_date As System.Windows.Forms.Label
    Friend WithEvents lbl_dorlavio1 As System.Windows.Forms.Label
    Friend WithEvents lbl_dorlavio2 As System.Windows.Forms.Label
    Friend WithEvents panel_buttons As System.Windows.Forms.Panel
    Friend WithEvents btn_settings As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_exit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_refresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_sve_narudzbe As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_info As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TimerTime As System.Windows.Forms.Timer
    Friend WithEvents My_FlowLayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lbl_items_gotovo As System.Windows.Forms.Label
    Friend WithEvents panel_left As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat_azurirano As System.Windows.Forms.Label
    Friend WithEvents lbl_narudzbe_ukupno As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_gotovo As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_cekanje As System.Windows.Forms.Label
    Friend WithEvents lbl_items_cekanje As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ukupno As System.Windows.Forms.Label
    Friend WithEvents lbl_items_ukupno As System.Windows.Forms.Label
    Friend WithEvents lbl_narudzbe_cekanje As System.Windows.Forms.Label
    Friend WithEvents lbl_narudzbe_gotovo As System.Windows.Forms.Label
    Friend WithEvents btn_slide_last As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_slide_right As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_slide_left As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_slide_first As Infragistics.Win.Misc.UltraButton
    Friend WithEvents panel_back As System.Windows.Forms.Panel
    Friend WithEvents lbl_time As System.Windows.Forms.Label
    Friend WithEvents lbl_update_error As System.Windows.Forms.Label
    Friend WithEvents bw_update As System.ComponentModel.BackgroundWorker
    Friend WithEvents Timer_Update As System.Windows.Forms.Timer
    Friend WithEvents btn_demo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents panel_flow_background As System.Windows.Forms.Panel
    Friend WithEvents picbox_logo As System.Windows.Forms.PictureBox
End Class
