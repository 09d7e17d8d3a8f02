<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_NABAVNI_NALOG_Item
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_NABAVNI_NALOG_Item))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_Dobavljac_ID = New System.Windows.Forms.Label()
        Me.lbl_Nalog_kreirao_ID = New System.Windows.Forms.Label()
        Me.lbl_Napomena = New System.Windows.Forms.Label()
        Me.lbl_Stat_5 = New System.Windows.Forms.Label()
        Me.lbl_Nadnevak = New System.Windows.Forms.Label()
        Me.lbl_Nalog_kreirao = New System.Windows.Forms.Label()
        Me.lbl_Dobavljac = New System.Windows.Forms.Label()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_Broj_naloga = New System.Windows.Forms.Label()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Unos_Auto = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_SaveAndExit = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Brisi = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Zaglavlje = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Unos = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Kolicina = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.PanelMain.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Dobavljac_ID
        '
        Me.lbl_Dobavljac_ID.AutoEllipsis = True
        Me.lbl_Dobavljac_ID.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Dobavljac_ID.Location = New System.Drawing.Point(449, 59)
        Me.lbl_Dobavljac_ID.Name = "lbl_Dobavljac_ID"
        Me.lbl_Dobavljac_ID.Size = New System.Drawing.Size(24, 31)
        Me.lbl_Dobavljac_ID.TabIndex = 18
        Me.lbl_Dobavljac_ID.Text = "X"
        Me.lbl_Dobavljac_ID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Dobavljac_ID.Visible = False
        '
        'lbl_Nalog_kreirao_ID
        '
        Me.lbl_Nalog_kreirao_ID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Nalog_kreirao_ID.AutoEllipsis = True
        Me.lbl_Nalog_kreirao_ID.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Nalog_kreirao_ID.Location = New System.Drawing.Point(992, 60)
        Me.lbl_Nalog_kreirao_ID.Name = "lbl_Nalog_kreirao_ID"
        Me.lbl_Nalog_kreirao_ID.Size = New System.Drawing.Size(24, 31)
        Me.lbl_Nalog_kreirao_ID.TabIndex = 23
        Me.lbl_Nalog_kreirao_ID.Text = "X"
        Me.lbl_Nalog_kreirao_ID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Nalog_kreirao_ID.Visible = False
        '
        'lbl_Napomena
        '
        Me.lbl_Napomena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Napomena.AutoEllipsis = True
        Me.lbl_Napomena.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Napomena.Location = New System.Drawing.Point(149, 123)
        Me.lbl_Napomena.Name = "lbl_Napomena"
        Me.lbl_Napomena.Size = New System.Drawing.Size(842, 31)
        Me.lbl_Napomena.TabIndex = 26
        Me.lbl_Napomena.Text = "x12345"
        Me.lbl_Napomena.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_5
        '
        Me.lbl_Stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_5.Location = New System.Drawing.Point(1, 123)
        Me.lbl_Stat_5.Name = "lbl_Stat_5"
        Me.lbl_Stat_5.Size = New System.Drawing.Size(147, 31)
        Me.lbl_Stat_5.TabIndex = 25
        Me.lbl_Stat_5.Text = "x Napomena:"
        Me.lbl_Stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Nadnevak
        '
        Me.lbl_Nadnevak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Nadnevak.AutoEllipsis = True
        Me.lbl_Nadnevak.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Nadnevak.Location = New System.Drawing.Point(474, 91)
        Me.lbl_Nadnevak.Name = "lbl_Nadnevak"
        Me.lbl_Nadnevak.Size = New System.Drawing.Size(265, 31)
        Me.lbl_Nadnevak.TabIndex = 21
        Me.lbl_Nadnevak.Text = "x12345"
        Me.lbl_Nadnevak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Nalog_kreirao
        '
        Me.lbl_Nalog_kreirao.AutoEllipsis = True
        Me.lbl_Nalog_kreirao.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Nalog_kreirao.Location = New System.Drawing.Point(762, 91)
        Me.lbl_Nalog_kreirao.Name = "lbl_Nalog_kreirao"
        Me.lbl_Nalog_kreirao.Size = New System.Drawing.Size(251, 31)
        Me.lbl_Nalog_kreirao.TabIndex = 24
        Me.lbl_Nalog_kreirao.Text = "x12345"
        Me.lbl_Nalog_kreirao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Dobavljac
        '
        Me.lbl_Dobavljac.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Dobavljac.AutoEllipsis = True
        Me.lbl_Dobavljac.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Dobavljac.Location = New System.Drawing.Point(474, 59)
        Me.lbl_Dobavljac.Name = "lbl_Dobavljac"
        Me.lbl_Dobavljac.Size = New System.Drawing.Size(265, 31)
        Me.lbl_Dobavljac.TabIndex = 19
        Me.lbl_Dobavljac.Text = "x12345"
        Me.lbl_Dobavljac.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(342, 91)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(131, 31)
        Me.lbl_Stat_3.TabIndex = 20
        Me.lbl_Stat_3.Text = "x Nadnevak:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(762, 59)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(251, 31)
        Me.lbl_Stat_4.TabIndex = 22
        Me.lbl_Stat_4.Text = "x Nalog kreirao:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(342, 59)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(131, 31)
        Me.lbl_Stat_2.TabIndex = 17
        Me.lbl_Stat_2.Text = "x Dobavljac:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Broj_naloga
        '
        Me.lbl_Broj_naloga.AutoEllipsis = True
        Me.lbl_Broj_naloga.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Broj_naloga.Location = New System.Drawing.Point(149, 59)
        Me.lbl_Broj_naloga.Name = "lbl_Broj_naloga"
        Me.lbl_Broj_naloga.Size = New System.Drawing.Size(192, 63)
        Me.lbl_Broj_naloga.TabIndex = 16
        Me.lbl_Broj_naloga.Text = "x12345"
        Me.lbl_Broj_naloga.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(1, 59)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(147, 63)
        Me.lbl_Stat_1.TabIndex = 15
        Me.lbl_Stat_1.Text = "x Broj naloga:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Location = New System.Drawing.Point(2, 157)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(999, 474)
        Me.PanelMain.TabIndex = 27
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(902, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(96, 471)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance1
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance2
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 107)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance5
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 312)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance6
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance7
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 209)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance8
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 98)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance9
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance13
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance12.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance12
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(896, 471)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(0, 0)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(999, 58)
        Me.lbl_main.TabIndex = 14
        Me.lbl_main.Text = "x NABAVNI NALOG"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Unos_Auto)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_SaveAndExit)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Brisi)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Zaglavlje)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Unos)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Kolicina)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(13, 636)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(979, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 35
        '
        'UltraButton_Unos_Auto
        '
        Me.UltraButton_Unos_Auto.AcceptsFocus = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Unos_Auto.Appearance = Appearance14
        Me.UltraButton_Unos_Auto.Location = New System.Drawing.Point(117, 3)
        Me.UltraButton_Unos_Auto.Name = "UltraButton_Unos_Auto"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Unos_Auto.PressedAppearance = Appearance15
        Me.UltraButton_Unos_Auto.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Unos_Auto.TabIndex = 9
        Me.UltraButton_Unos_Auto.Text = "x Automatski unos"
        Me.UltraButton_Unos_Auto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance16
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(695, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance17
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(175, 72)
        Me.UltraButton_Tisak.TabIndex = 8
        Me.UltraButton_Tisak.Text = "x Ispis"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SaveAndExit
        '
        Me.UltraButton_SaveAndExit.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SaveAndExit.Appearance = Appearance18
        Me.UltraButton_SaveAndExit.Location = New System.Drawing.Point(577, 3)
        Me.UltraButton_SaveAndExit.Name = "UltraButton_SaveAndExit"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SaveAndExit.PressedAppearance = Appearance19
        Me.UltraButton_SaveAndExit.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_SaveAndExit.TabIndex = 6
        Me.UltraButton_SaveAndExit.Text = "x Snimanje promjena i izlaz"
        Me.UltraButton_SaveAndExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Brisi
        '
        Me.UltraButton_Brisi.AcceptsFocus = False
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Brisi.Appearance = Appearance20
        Me.UltraButton_Brisi.Location = New System.Drawing.Point(232, 3)
        Me.UltraButton_Brisi.Name = "UltraButton_Brisi"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Brisi.PressedAppearance = Appearance21
        Me.UltraButton_Brisi.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Brisi.TabIndex = 1
        Me.UltraButton_Brisi.Text = "x Brisi stavku"
        Me.UltraButton_Brisi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance22.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance22
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(885, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance23
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Cancel.TabIndex = 7
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Zaglavlje
        '
        Me.UltraButton_Zaglavlje.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Zaglavlje.Appearance = Appearance24
        Me.UltraButton_Zaglavlje.Location = New System.Drawing.Point(461, 3)
        Me.UltraButton_Zaglavlje.Name = "UltraButton_Zaglavlje"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Zaglavlje.PressedAppearance = Appearance25
        Me.UltraButton_Zaglavlje.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Zaglavlje.TabIndex = 5
        Me.UltraButton_Zaglavlje.Text = "x Zaglavlje naloga"
        Me.UltraButton_Zaglavlje.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Unos
        '
        Me.UltraButton_Unos.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Unos.Appearance = Appearance26
        Me.UltraButton_Unos.Location = New System.Drawing.Point(4, 3)
        Me.UltraButton_Unos.Name = "UltraButton_Unos"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Unos.PressedAppearance = Appearance27
        Me.UltraButton_Unos.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Unos.TabIndex = 0
        Me.UltraButton_Unos.Text = "x Unos stavke"
        Me.UltraButton_Unos.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Kolicina
        '
        Me.UltraButton_Kolicina.AcceptsFocus = False
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kolicina.Appearance = Appearance28
        Me.UltraButton_Kolicina.Location = New System.Drawing.Point(345, 3)
        Me.UltraButton_Kolicina.Name = "UltraButton_Kolicina"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kolicina.PressedAppearance = Appearance29
        Me.UltraButton_Kolicina.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Kolicina.TabIndex = 2
        Me.UltraButton_Kolicina.Text = "x Kolicina stavke"
        Me.UltraButton_Kolicina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(2, 666)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_1.TabIndex = 34
        Me.lab_F_options_1.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(2, 692)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_2.TabIndex = 33
        Me.lab_F_options_2.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Manag_NABAVNI_NALOG_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_Dobavljac_ID)
        Me.Controls.Add(Me.lbl_Nalog_kreirao_ID)
        Me.Controls.Add(Me.lbl_Napomena)
        Me.Controls.Add(Me.lbl_Stat_5)
        Me.Controls.Add(Me.lbl_Nadnevak)
        Me.Controls.Add(Me.lbl_Nalog_kreirao)
        Me.Controls.Add(Me.lbl_Dobavljac)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lbl_Broj_naloga)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_NABAVNI_NALOG_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_NABAVNI_NALOG_Item"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelMain.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Dobavljac_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_Nalog_kreirao_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_Napomena As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Nadnevak As System.Windows.Forms.Label
    Friend WithEvents lbl_Nalog_kreirao As System.Windows.Forms.Label
    Friend WithEvents lbl_Dobavljac As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Broj_naloga As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_SaveAndExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Brisi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Zaglavlje As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Unos As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Kolicina As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Unos_Auto As Infragistics.Win.Misc.UltraButton
End Class
