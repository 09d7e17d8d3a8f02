<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Skladiste_INVENTURA_AutoKorekcija_Item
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_INVENTURA_AutoKorekcija_Item))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_Stat_11 = New System.Windows.Forms.Label()
        Me.lbl_Stat_10 = New System.Windows.Forms.Label()
        Me.lbl_Stat_9 = New System.Windows.Forms.Label()
        Me.lbl_UK_Diff_FIN_BLAGAJNA = New System.Windows.Forms.Label()
        Me.lbl_UK_Diff_RAZLIKA_POV_NAK = New System.Windows.Forms.Label()
        Me.lbl_UK_Diff_FIN_ZATECENO = New System.Windows.Forms.Label()
        Me.lbl_UK_Diff_FIN_RAZLIKA = New System.Windows.Forms.Label()
        Me.lbl_UK_New_FIN_BLAGAJNA = New System.Windows.Forms.Label()
        Me.lbl_UK_New_RAZLIKA_POV_NAK = New System.Windows.Forms.Label()
        Me.lbl_UK_New_FIN_ZATECENO = New System.Windows.Forms.Label()
        Me.lbl_UK_New_FIN_RAZLIKA = New System.Windows.Forms.Label()
        Me.Panel_Back = New System.Windows.Forms.Panel()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_AutoKorekcija = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_broj = New System.Windows.Forms.Label()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.lbl_knjizenje = New System.Windows.Forms.Label()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.lbl_nadnevak = New System.Windows.Forms.Label()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.lbl_napomena = New System.Windows.Forms.Label()
        Me.lbl_Stat_6 = New System.Windows.Forms.Label()
        Me.lbl_UK_FIN_ZATECENO = New System.Windows.Forms.Label()
        Me.lbl_Stat_5 = New System.Windows.Forms.Label()
        Me.lbl_UK_FIN_BLAGAJNA = New System.Windows.Forms.Label()
        Me.lbl_Stat_7 = New System.Windows.Forms.Label()
        Me.lbl_UK_RAZLIKA_POV_NAK = New System.Windows.Forms.Label()
        Me.lbl_Stat_8 = New System.Windows.Forms.Label()
        Me.lbl_UK_FIN_RAZLIKA = New System.Windows.Forms.Label()
        Me.Panel_Back.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Stat_11
        '
        Me.lbl_Stat_11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_11.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_Stat_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_11.Location = New System.Drawing.Point(14, 611)
        Me.lbl_Stat_11.Name = "lbl_Stat_11"
        Me.lbl_Stat_11.Size = New System.Drawing.Size(178, 20)
        Me.lbl_Stat_11.TabIndex = 13
        Me.lbl_Stat_11.Text = "x Ukupno razlika:"
        Me.lbl_Stat_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_10
        '
        Me.lbl_Stat_10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_10.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_Stat_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_10.Location = New System.Drawing.Point(14, 590)
        Me.lbl_Stat_10.Name = "lbl_Stat_10"
        Me.lbl_Stat_10.Size = New System.Drawing.Size(178, 20)
        Me.lbl_Stat_10.TabIndex = 12
        Me.lbl_Stat_10.Text = "x Ukupno nove vrijednosti:"
        Me.lbl_Stat_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_9
        '
        Me.lbl_Stat_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_9.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_Stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_9.Location = New System.Drawing.Point(14, 569)
        Me.lbl_Stat_9.Name = "lbl_Stat_9"
        Me.lbl_Stat_9.Size = New System.Drawing.Size(178, 20)
        Me.lbl_Stat_9.TabIndex = 11
        Me.lbl_Stat_9.Text = "x Ukupno za inventuru:"
        Me.lbl_Stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_Diff_FIN_BLAGAJNA
        '
        Me.lbl_UK_Diff_FIN_BLAGAJNA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_Diff_FIN_BLAGAJNA.AutoEllipsis = True
        Me.lbl_UK_Diff_FIN_BLAGAJNA.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_UK_Diff_FIN_BLAGAJNA.Location = New System.Drawing.Point(193, 611)
        Me.lbl_UK_Diff_FIN_BLAGAJNA.Name = "lbl_UK_Diff_FIN_BLAGAJNA"
        Me.lbl_UK_Diff_FIN_BLAGAJNA.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_Diff_FIN_BLAGAJNA.TabIndex = 17
        Me.lbl_UK_Diff_FIN_BLAGAJNA.Text = "4.512.234,56"
        Me.lbl_UK_Diff_FIN_BLAGAJNA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_Diff_RAZLIKA_POV_NAK
        '
        Me.lbl_UK_Diff_RAZLIKA_POV_NAK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_Diff_RAZLIKA_POV_NAK.AutoEllipsis = True
        Me.lbl_UK_Diff_RAZLIKA_POV_NAK.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_UK_Diff_RAZLIKA_POV_NAK.Location = New System.Drawing.Point(555, 611)
        Me.lbl_UK_Diff_RAZLIKA_POV_NAK.Name = "lbl_UK_Diff_RAZLIKA_POV_NAK"
        Me.lbl_UK_Diff_RAZLIKA_POV_NAK.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_Diff_RAZLIKA_POV_NAK.TabIndex = 25
        Me.lbl_UK_Diff_RAZLIKA_POV_NAK.Text = "4.512.234,56"
        Me.lbl_UK_Diff_RAZLIKA_POV_NAK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_Diff_FIN_ZATECENO
        '
        Me.lbl_UK_Diff_FIN_ZATECENO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_Diff_FIN_ZATECENO.AutoEllipsis = True
        Me.lbl_UK_Diff_FIN_ZATECENO.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_UK_Diff_FIN_ZATECENO.Location = New System.Drawing.Point(374, 611)
        Me.lbl_UK_Diff_FIN_ZATECENO.Name = "lbl_UK_Diff_FIN_ZATECENO"
        Me.lbl_UK_Diff_FIN_ZATECENO.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_Diff_FIN_ZATECENO.TabIndex = 21
        Me.lbl_UK_Diff_FIN_ZATECENO.Text = "4.512.234,56"
        Me.lbl_UK_Diff_FIN_ZATECENO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_Diff_FIN_RAZLIKA
        '
        Me.lbl_UK_Diff_FIN_RAZLIKA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_Diff_FIN_RAZLIKA.AutoEllipsis = True
        Me.lbl_UK_Diff_FIN_RAZLIKA.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_UK_Diff_FIN_RAZLIKA.Location = New System.Drawing.Point(736, 611)
        Me.lbl_UK_Diff_FIN_RAZLIKA.Name = "lbl_UK_Diff_FIN_RAZLIKA"
        Me.lbl_UK_Diff_FIN_RAZLIKA.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_Diff_FIN_RAZLIKA.TabIndex = 29
        Me.lbl_UK_Diff_FIN_RAZLIKA.Text = "34.542.234,56"
        Me.lbl_UK_Diff_FIN_RAZLIKA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_New_FIN_BLAGAJNA
        '
        Me.lbl_UK_New_FIN_BLAGAJNA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_New_FIN_BLAGAJNA.AutoEllipsis = True
        Me.lbl_UK_New_FIN_BLAGAJNA.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_UK_New_FIN_BLAGAJNA.Location = New System.Drawing.Point(193, 590)
        Me.lbl_UK_New_FIN_BLAGAJNA.Name = "lbl_UK_New_FIN_BLAGAJNA"
        Me.lbl_UK_New_FIN_BLAGAJNA.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_New_FIN_BLAGAJNA.TabIndex = 16
        Me.lbl_UK_New_FIN_BLAGAJNA.Text = "4.512.234,56"
        Me.lbl_UK_New_FIN_BLAGAJNA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_New_RAZLIKA_POV_NAK
        '
        Me.lbl_UK_New_RAZLIKA_POV_NAK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_New_RAZLIKA_POV_NAK.AutoEllipsis = True
        Me.lbl_UK_New_RAZLIKA_POV_NAK.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_UK_New_RAZLIKA_POV_NAK.Location = New System.Drawing.Point(555, 590)
        Me.lbl_UK_New_RAZLIKA_POV_NAK.Name = "lbl_UK_New_RAZLIKA_POV_NAK"
        Me.lbl_UK_New_RAZLIKA_POV_NAK.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_New_RAZLIKA_POV_NAK.TabIndex = 24
        Me.lbl_UK_New_RAZLIKA_POV_NAK.Text = "4.512.234,56"
        Me.lbl_UK_New_RAZLIKA_POV_NAK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_New_FIN_ZATECENO
        '
        Me.lbl_UK_New_FIN_ZATECENO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_New_FIN_ZATECENO.AutoEllipsis = True
        Me.lbl_UK_New_FIN_ZATECENO.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_UK_New_FIN_ZATECENO.Location = New System.Drawing.Point(374, 590)
        Me.lbl_UK_New_FIN_ZATECENO.Name = "lbl_UK_New_FIN_ZATECENO"
        Me.lbl_UK_New_FIN_ZATECENO.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_New_FIN_ZATECENO.TabIndex = 20
        Me.lbl_UK_New_FIN_ZATECENO.Text = "4.512.234,56"
        Me.lbl_UK_New_FIN_ZATECENO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_New_FIN_RAZLIKA
        '
        Me.lbl_UK_New_FIN_RAZLIKA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_New_FIN_RAZLIKA.AutoEllipsis = True
        Me.lbl_UK_New_FIN_RAZLIKA.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_UK_New_FIN_RAZLIKA.Location = New System.Drawing.Point(736, 590)
        Me.lbl_UK_New_FIN_RAZLIKA.Name = "lbl_UK_New_FIN_RAZLIKA"
        Me.lbl_UK_New_FIN_RAZLIKA.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_New_FIN_RAZLIKA.TabIndex = 28
        Me.lbl_UK_New_FIN_RAZLIKA.Text = "34.542.234,56"
        Me.lbl_UK_New_FIN_RAZLIKA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Back
        '
        Me.Panel_Back.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Back.Controls.Add(Me.UltraGrid_Main)
        Me.Panel_Back.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.Panel_Back.Location = New System.Drawing.Point(0, 134)
        Me.Panel_Back.Name = "Panel_Back"
        Me.Panel_Back.Size = New System.Drawing.Size(1000, 411)
        Me.Panel_Back.TabIndex = 10
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ThemedElementAlpha = Infragistics.Win.Alpha.Opaque
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance4
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance5.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance5
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(916, 405)
        Me.UltraGrid_Main.TabIndex = 1
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(920, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(80, 405)
        Me.Panel_Buttons_UpDown.TabIndex = 0
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance10
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance11
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(70, 88)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance12
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 98)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance13
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(70, 88)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance24
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 288)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance25
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(70, 88)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance26
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 192)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance27
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(70, 88)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_description
        '
        Me.lbl_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_description.Location = New System.Drawing.Point(11, 45)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(971, 22)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "xBlue POS nudi automatsku korekciju Inveture na način da se izvrše provjere prosj" & _
            "ječnih cijena za sve stavke u listi i napravi ažuriranje inventure."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(11, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(971, 42)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x AUTOMATSKA KOREKCIJA INVENTURE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_AutoKorekcija)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(6, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(986, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 31
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Me.UltraButton_Redoslijed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance16
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(432, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance17
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Redoslijed.TabIndex = 0
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance8
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(804, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance19
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Cancel.TabIndex = 2
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_AutoKorekcija
        '
        Me.UltraButton_AutoKorekcija.AcceptsFocus = False
        Me.UltraButton_AutoKorekcija.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_AutoKorekcija.Appearance = Appearance21
        Me.UltraButton_AutoKorekcija.Location = New System.Drawing.Point(618, 3)
        Me.UltraButton_AutoKorekcija.Name = "UltraButton_AutoKorekcija"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_AutoKorekcija.PressedAppearance = Appearance7
        Me.UltraButton_AutoKorekcija.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_AutoKorekcija.TabIndex = 1
        Me.UltraButton_AutoKorekcija.Text = "x Automatska korekcija"
        Me.UltraButton_AutoKorekcija.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 693)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options.TabIndex = 30
        Me.lab_F_options.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_broj
        '
        Me.lbl_broj.AutoEllipsis = True
        Me.lbl_broj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj.Location = New System.Drawing.Point(96, 68)
        Me.lbl_broj.Name = "lbl_broj"
        Me.lbl_broj.Size = New System.Drawing.Size(89, 31)
        Me.lbl_broj.TabIndex = 3
        Me.lbl_broj.Text = "x 1234"
        Me.lbl_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(8, 68)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(87, 31)
        Me.lbl_Stat_1.TabIndex = 2
        Me.lbl_Stat_1.Text = "xBroj:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_knjizenje
        '
        Me.lbl_knjizenje.AutoEllipsis = True
        Me.lbl_knjizenje.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_knjizenje.Location = New System.Drawing.Point(766, 68)
        Me.lbl_knjizenje.Name = "lbl_knjizenje"
        Me.lbl_knjizenje.Size = New System.Drawing.Size(123, 31)
        Me.lbl_knjizenje.TabIndex = 7
        Me.lbl_knjizenje.Text = "x DA"
        Me.lbl_knjizenje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(564, 68)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(201, 31)
        Me.lbl_Stat_3.TabIndex = 6
        Me.lbl_Stat_3.Text = "xKnjizenje inventure:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_nadnevak
        '
        Me.lbl_nadnevak.AutoEllipsis = True
        Me.lbl_nadnevak.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nadnevak.Location = New System.Drawing.Point(385, 68)
        Me.lbl_nadnevak.Name = "lbl_nadnevak"
        Me.lbl_nadnevak.Size = New System.Drawing.Size(178, 31)
        Me.lbl_nadnevak.TabIndex = 5
        Me.lbl_nadnevak.Text = "x 12.12. 2009"
        Me.lbl_nadnevak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(186, 68)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(198, 31)
        Me.lbl_Stat_2.TabIndex = 4
        Me.lbl_Stat_2.Text = "xNadnevak inventure:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(8, 100)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(123, 31)
        Me.lbl_Stat_4.TabIndex = 8
        Me.lbl_Stat_4.Text = "xNapomena:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_napomena
        '
        Me.lbl_napomena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_napomena.AutoEllipsis = True
        Me.lbl_napomena.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_napomena.Location = New System.Drawing.Point(132, 100)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.Size = New System.Drawing.Size(850, 31)
        Me.lbl_napomena.TabIndex = 9
        Me.lbl_napomena.Text = "Napomena goes here"
        Me.lbl_napomena.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_6
        '
        Me.lbl_Stat_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_6.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_Stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_6.Location = New System.Drawing.Point(374, 548)
        Me.lbl_Stat_6.Name = "lbl_Stat_6"
        Me.lbl_Stat_6.Size = New System.Drawing.Size(180, 20)
        Me.lbl_Stat_6.TabIndex = 18
        Me.lbl_Stat_6.Text = "x Ukupno fin. zateceno:"
        Me.lbl_Stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_FIN_ZATECENO
        '
        Me.lbl_UK_FIN_ZATECENO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_FIN_ZATECENO.AutoEllipsis = True
        Me.lbl_UK_FIN_ZATECENO.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_UK_FIN_ZATECENO.Location = New System.Drawing.Point(374, 569)
        Me.lbl_UK_FIN_ZATECENO.Name = "lbl_UK_FIN_ZATECENO"
        Me.lbl_UK_FIN_ZATECENO.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_FIN_ZATECENO.TabIndex = 19
        Me.lbl_UK_FIN_ZATECENO.Text = "34.542.234,56"
        Me.lbl_UK_FIN_ZATECENO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_5
        '
        Me.lbl_Stat_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_5.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_Stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_5.Location = New System.Drawing.Point(193, 548)
        Me.lbl_Stat_5.Name = "lbl_Stat_5"
        Me.lbl_Stat_5.Size = New System.Drawing.Size(180, 20)
        Me.lbl_Stat_5.TabIndex = 14
        Me.lbl_Stat_5.Text = "x Ukupno fin. po blagajni:"
        Me.lbl_Stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_FIN_BLAGAJNA
        '
        Me.lbl_UK_FIN_BLAGAJNA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_FIN_BLAGAJNA.AutoEllipsis = True
        Me.lbl_UK_FIN_BLAGAJNA.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_UK_FIN_BLAGAJNA.Location = New System.Drawing.Point(193, 569)
        Me.lbl_UK_FIN_BLAGAJNA.Name = "lbl_UK_FIN_BLAGAJNA"
        Me.lbl_UK_FIN_BLAGAJNA.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_FIN_BLAGAJNA.TabIndex = 15
        Me.lbl_UK_FIN_BLAGAJNA.Text = "34.542.234,56"
        Me.lbl_UK_FIN_BLAGAJNA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_7
        '
        Me.lbl_Stat_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_7.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_Stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_7.Location = New System.Drawing.Point(555, 548)
        Me.lbl_Stat_7.Name = "lbl_Stat_7"
        Me.lbl_Stat_7.Size = New System.Drawing.Size(180, 20)
        Me.lbl_Stat_7.TabIndex = 22
        Me.lbl_Stat_7.Text = "x Razlika pov.nak.:"
        Me.lbl_Stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_RAZLIKA_POV_NAK
        '
        Me.lbl_UK_RAZLIKA_POV_NAK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_RAZLIKA_POV_NAK.AutoEllipsis = True
        Me.lbl_UK_RAZLIKA_POV_NAK.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_UK_RAZLIKA_POV_NAK.Location = New System.Drawing.Point(555, 569)
        Me.lbl_UK_RAZLIKA_POV_NAK.Name = "lbl_UK_RAZLIKA_POV_NAK"
        Me.lbl_UK_RAZLIKA_POV_NAK.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_RAZLIKA_POV_NAK.TabIndex = 23
        Me.lbl_UK_RAZLIKA_POV_NAK.Text = "34.542.234,56"
        Me.lbl_UK_RAZLIKA_POV_NAK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_8
        '
        Me.lbl_Stat_8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_8.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_Stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_8.Location = New System.Drawing.Point(736, 548)
        Me.lbl_Stat_8.Name = "lbl_Stat_8"
        Me.lbl_Stat_8.Size = New System.Drawing.Size(180, 20)
        Me.lbl_Stat_8.TabIndex = 26
        Me.lbl_Stat_8.Text = "x Ukupna financijska razlika:"
        Me.lbl_Stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_UK_FIN_RAZLIKA
        '
        Me.lbl_UK_FIN_RAZLIKA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_UK_FIN_RAZLIKA.AutoEllipsis = True
        Me.lbl_UK_FIN_RAZLIKA.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_UK_FIN_RAZLIKA.Location = New System.Drawing.Point(736, 569)
        Me.lbl_UK_FIN_RAZLIKA.Name = "lbl_UK_FIN_RAZLIKA"
        Me.lbl_UK_FIN_RAZLIKA.Size = New System.Drawing.Size(180, 20)
        Me.lbl_UK_FIN_RAZLIKA.TabIndex = 27
        Me.lbl_UK_FIN_RAZLIKA.Text = "34.542.234,56"
        Me.lbl_UK_FIN_RAZLIKA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Skladiste_INVENTURA_AutoKorekcija_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_Stat_6)
        Me.Controls.Add(Me.lbl_UK_FIN_ZATECENO)
        Me.Controls.Add(Me.lbl_broj)
        Me.Controls.Add(Me.lbl_Stat_5)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Controls.Add(Me.lbl_UK_FIN_BLAGAJNA)
        Me.Controls.Add(Me.lbl_knjizenje)
        Me.Controls.Add(Me.lbl_Stat_7)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.lbl_UK_RAZLIKA_POV_NAK)
        Me.Controls.Add(Me.lbl_nadnevak)
        Me.Controls.Add(Me.lbl_Stat_8)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Controls.Add(Me.lbl_UK_FIN_RAZLIKA)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.lbl_napomena)
        Me.Controls.Add(Me.lbl_Stat_11)
        Me.Controls.Add(Me.lbl_Stat_10)
        Me.Controls.Add(Me.lbl_Stat_9)
        Me.Controls.Add(Me.lbl_UK_Diff_FIN_BLAGAJNA)
        Me.Controls.Add(Me.lbl_UK_Diff_RAZLIKA_POV_NAK)
        Me.Controls.Add(Me.lbl_UK_Diff_FIN_ZATECENO)
        Me.Controls.Add(Me.lbl_UK_Diff_FIN_RAZLIKA)
        Me.Controls.Add(Me.lbl_UK_New_FIN_BLAGAJNA)
        Me.Controls.Add(Me.lbl_UK_New_RAZLIKA_POV_NAK)
        Me.Controls.Add(Me.lbl_UK_New_FIN_ZATECENO)
        Me.Controls.Add(Me.lbl_UK_New_FIN_RAZLIKA)
        Me.Controls.Add(Me.Panel_Back)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_INVENTURA_AutoKorekcija_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_INVENTURA_AutoKorekcija_Item"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Back.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Stat_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_Diff_FIN_BLAGAJNA As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_Diff_RAZLIKA_POV_NAK As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_Diff_FIN_ZATECENO As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_Diff_FIN_RAZLIKA As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_New_FIN_BLAGAJNA As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_New_RAZLIKA_POV_NAK As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_New_FIN_ZATECENO As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_New_FIN_RAZLIKA As System.Windows.Forms.Label
    Friend WithEvents Panel_Back As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Private WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_AutoKorekcija As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_knjizenje As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_nadnevak As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_napomena As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_FIN_ZATECENO As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_FIN_BLAGAJNA As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_RAZLIKA_POV_NAK As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_UK_FIN_RAZLIKA As System.Windows.Forms.Label
End Class
