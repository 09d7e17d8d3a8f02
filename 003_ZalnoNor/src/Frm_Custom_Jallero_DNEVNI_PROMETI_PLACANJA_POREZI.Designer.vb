<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI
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
        Dim Appearance265 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI))
        Dim Appearance271 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lbl_stat_9 = New System.Windows.Forms.Label()
        Me.lbl_total = New System.Windows.Forms.Label()
        Me.lbl_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_period = New System.Windows.Forms.Label()
        Me.lbl_PNP = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.lbl_PDV = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.Panel_Main = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_EXCEL_1 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_EXCEL_2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Main.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraGrid_Main2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance265.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance265.FontData.BoldAsString = "True"
        Appearance265.ForeColor = System.Drawing.Color.White
        Appearance265.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance265.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance265.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance265
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(781, 652)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance271.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance271
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 60)
        Me.UltraButton_Cancel.TabIndex = 13
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance1
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance4
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(679, 212)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_9
        '
        Me.lbl_stat_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_9.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_9.Location = New System.Drawing.Point(272, 587)
        Me.lbl_stat_9.Name = "lbl_stat_9"
        Me.lbl_stat_9.Size = New System.Drawing.Size(178, 20)
        Me.lbl_stat_9.TabIndex = 36
        Me.lbl_stat_9.Text = "x Osnovica:"
        Me.lbl_stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_total
        '
        Me.lbl_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_total.AutoEllipsis = True
        Me.lbl_total.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_total.ForeColor = System.Drawing.Color.White
        Me.lbl_total.Location = New System.Drawing.Point(799, 608)
        Me.lbl_total.Name = "lbl_total"
        Me.lbl_total.Size = New System.Drawing.Size(175, 30)
        Me.lbl_total.TabIndex = 41
        Me.lbl_total.Text = "x 23.122.234,45"
        Me.lbl_total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_OSNOVICA
        '
        Me.lbl_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_OSNOVICA.AutoEllipsis = True
        Me.lbl_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_OSNOVICA.ForeColor = System.Drawing.Color.White
        Me.lbl_OSNOVICA.Location = New System.Drawing.Point(272, 608)
        Me.lbl_OSNOVICA.Name = "lbl_OSNOVICA"
        Me.lbl_OSNOVICA.Size = New System.Drawing.Size(178, 30)
        Me.lbl_OSNOVICA.TabIndex = 35
        Me.lbl_OSNOVICA.Text = "x 23.122.234,45"
        Me.lbl_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_period
        '
        Me.lbl_period.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_period.Location = New System.Drawing.Point(3, 53)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(995, 30)
        Me.lbl_period.TabIndex = 34
        Me.lbl_period.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_PNP
        '
        Me.lbl_PNP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PNP.AutoEllipsis = True
        Me.lbl_PNP.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP.ForeColor = System.Drawing.Color.White
        Me.lbl_PNP.Location = New System.Drawing.Point(627, 608)
        Me.lbl_PNP.Name = "lbl_PNP"
        Me.lbl_PNP.Size = New System.Drawing.Size(167, 30)
        Me.lbl_PNP.TabIndex = 39
        Me.lbl_PNP.Text = "x 3.122.234,45"
        Me.lbl_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(6, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(984, 50)
        Me.lbl_main.TabIndex = 33
        Me.lbl_main.Text = "x DNEVNI PROMETI PO DANIMA - PO PLACANJIMA I POREZIMA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_8.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(627, 587)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(167, 20)
        Me.lbl_stat_8.TabIndex = 40
        Me.lbl_stat_8.Text = "x PNP:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_PDV
        '
        Me.lbl_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PDV.AutoEllipsis = True
        Me.lbl_PDV.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV.ForeColor = System.Drawing.Color.White
        Me.lbl_PDV.Location = New System.Drawing.Point(456, 608)
        Me.lbl_PDV.Name = "lbl_PDV"
        Me.lbl_PDV.Size = New System.Drawing.Size(166, 30)
        Me.lbl_PDV.TabIndex = 37
        Me.lbl_PDV.Text = "x 3.122.234,45"
        Me.lbl_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_7.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(456, 587)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(166, 20)
        Me.lbl_stat_7.TabIndex = 38
        Me.lbl_stat_7.Text = "x PDV:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(799, 587)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(175, 20)
        Me.lbl_stat_6.TabIndex = 42
        Me.lbl_stat_6.Text = "x Ukupno:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Main
        '
        Me.Panel_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Main.Controls.Add(Me.Panel1)
        Me.Panel_Main.Controls.Add(Me.Panel2)
        Me.Panel_Main.Location = New System.Drawing.Point(4, 86)
        Me.Panel_Main.Name = "Panel_Main"
        Me.Panel_Main.Size = New System.Drawing.Size(994, 498)
        Me.Panel_Main.TabIndex = 48
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btn_EXCEL_1)
        Me.Panel1.Controls.Add(Me.UltraGrid_Main)
        Me.Panel1.Location = New System.Drawing.Point(150, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(836, 215)
        Me.Panel1.TabIndex = 3
        '
        'btn_EXCEL_1
        '
        Me.btn_EXCEL_1.AcceptsFocus = False
        Me.btn_EXCEL_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_EXCEL_1.Appearance = Appearance5
        Me.btn_EXCEL_1.Location = New System.Drawing.Point(685, 7)
        Me.btn_EXCEL_1.Name = "btn_EXCEL_1"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_EXCEL_1.PressedAppearance = Appearance6
        Me.btn_EXCEL_1.Size = New System.Drawing.Size(144, 60)
        Me.btn_EXCEL_1.TabIndex = 16
        Me.btn_EXCEL_1.Text = "EXCEL"
        Me.btn_EXCEL_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btn_EXCEL_2)
        Me.Panel2.Controls.Add(Me.UltraGrid_Main2)
        Me.Panel2.Location = New System.Drawing.Point(150, 224)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(836, 195)
        Me.Panel2.TabIndex = 2
        '
        'btn_EXCEL_2
        '
        Me.btn_EXCEL_2.AcceptsFocus = False
        Me.btn_EXCEL_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_EXCEL_2.Appearance = Appearance7
        Me.btn_EXCEL_2.Location = New System.Drawing.Point(685, 7)
        Me.btn_EXCEL_2.Name = "btn_EXCEL_2"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_EXCEL_2.PressedAppearance = Appearance8
        Me.btn_EXCEL_2.Size = New System.Drawing.Size(144, 60)
        Me.btn_EXCEL_2.TabIndex = 15
        Me.btn_EXCEL_2.Text = "EXCEL"
        Me.btn_EXCEL_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main2
        '
        Me.UltraGrid_Main2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main2.DisplayLayout.Appearance = Appearance9
        Me.UltraGrid_Main2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main2.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main2.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main2.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main2.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main2.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Me.UltraGrid_Main2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main2.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.UltraGrid_Main2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main2.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main2.DisplayLayout.Override.SelectedRowAppearance = Appearance12
        Me.UltraGrid_Main2.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main2.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main2.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main2.Name = "UltraGrid_Main2"
        Me.UltraGrid_Main2.Size = New System.Drawing.Size(679, 192)
        Me.UltraGrid_Main2.TabIndex = 1
        Me.UltraGrid_Main2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Frm_Custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.Panel_Main)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_stat_9)
        Me.Controls.Add(Me.lbl_total)
        Me.Controls.Add(Me.lbl_OSNOVICA)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.lbl_PNP)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_stat_8)
        Me.Controls.Add(Me.lbl_PDV)
        Me.Controls.Add(Me.lbl_stat_7)
        Me.Controls.Add(Me.lbl_stat_6)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Main.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraGrid_Main2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbl_stat_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_total As System.Windows.Forms.Label
    Friend WithEvents lbl_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents lbl_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Friend WithEvents Panel_Main As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_Main2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_EXCEL_1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_EXCEL_2 As Infragistics.Win.Misc.UltraButton
End Class
