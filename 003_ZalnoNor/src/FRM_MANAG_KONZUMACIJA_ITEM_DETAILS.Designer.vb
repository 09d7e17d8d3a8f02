<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_KONZUMACIJA_Item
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SelectedRowAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_KONZUMACIJA_Item))
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_racun = New System.Windows.Forms.Label
        Me.lbl_stat10 = New System.Windows.Forms.Label
        Me.lbl_narucitelj = New System.Windows.Forms.Label
        Me.lbl_tvrtka = New System.Windows.Forms.Label
        Me.lbl_stat9 = New System.Windows.Forms.Label
        Me.lbl_stat8 = New System.Windows.Forms.Label
        Me.lbl_stol = New System.Windows.Forms.Label
        Me.lbl_stat6 = New System.Windows.Forms.Label
        Me.lbl_kasa = New System.Windows.Forms.Label
        Me.lbl_stat5 = New System.Windows.Forms.Label
        Me.lbl_broj_dnevni = New System.Windows.Forms.Label
        Me.lbl_stat2 = New System.Windows.Forms.Label
        Me.lbl_konobar = New System.Windows.Forms.Label
        Me.lbl_stat7 = New System.Windows.Forms.Label
        Me.lbl_vrijeme = New System.Windows.Forms.Label
        Me.lbl_stat3 = New System.Windows.Forms.Label
        Me.lbl_broj_full = New System.Windows.Forms.Label
        Me.lbl_stat1 = New System.Windows.Forms.Label
        Me.PanelGrid = New System.Windows.Forms.Panel
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton
        Me.lab_F_options = New System.Windows.Forms.Label
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.lbl_nadnevak = New System.Windows.Forms.Label
        Me.lbl_stat4 = New System.Windows.Forms.Label
        Me.lbl_napomena = New System.Windows.Forms.Label
        Me.lbl_stat11 = New System.Windows.Forms.Label
        Me.lbl_PNP = New System.Windows.Forms.Label
        Me.lbl_stat12 = New System.Windows.Forms.Label
        Me.lbl_PDV = New System.Windows.Forms.Label
        Me.lbl_stat13 = New System.Windows.Forms.Label
        Me.lbl_stat14 = New System.Windows.Forms.Label
        Me.lbl_iznos = New System.Windows.Forms.Label
        Me.lbl_headline = New System.Windows.Forms.Label
        Me.lbl_popust = New System.Windows.Forms.Label
        Me.lbl_stat16 = New System.Windows.Forms.Label
        Me.lbl_iznos_bez_popusta = New System.Windows.Forms.Label
        Me.lbl_stat15 = New System.Windows.Forms.Label
        Me.UltraButton_KreirajIzdatnicu = New Infragistics.Win.Misc.UltraButton
        Me.PanelGrid.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_racun
        '
        Me.lbl_racun.AutoEllipsis = True
        Me.lbl_racun.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_racun.Location = New System.Drawing.Point(654, 173)
        Me.lbl_racun.Name = "lbl_racun"
        Me.lbl_racun.Size = New System.Drawing.Size(200, 29)
        Me.lbl_racun.TabIndex = 20
        Me.lbl_racun.Text = "x 23345/Posl1/1"
        Me.lbl_racun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat10
        '
        Me.lbl_stat10.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat10.Location = New System.Drawing.Point(460, 173)
        Me.lbl_stat10.Name = "lbl_stat10"
        Me.lbl_stat10.Size = New System.Drawing.Size(188, 29)
        Me.lbl_stat10.TabIndex = 19
        Me.lbl_stat10.Text = "x Broj racuna:"
        Me.lbl_stat10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_narucitelj
        '
        Me.lbl_narucitelj.AutoEllipsis = True
        Me.lbl_narucitelj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_narucitelj.Location = New System.Drawing.Point(486, 139)
        Me.lbl_narucitelj.Name = "lbl_narucitelj"
        Me.lbl_narucitelj.Size = New System.Drawing.Size(368, 29)
        Me.lbl_narucitelj.TabIndex = 18
        Me.lbl_narucitelj.Text = "x Pero Peric"
        Me.lbl_narucitelj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tvrtka
        '
        Me.lbl_tvrtka.AutoEllipsis = True
        Me.lbl_tvrtka.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_tvrtka.Location = New System.Drawing.Point(486, 101)
        Me.lbl_tvrtka.Name = "lbl_tvrtka"
        Me.lbl_tvrtka.Size = New System.Drawing.Size(368, 29)
        Me.lbl_tvrtka.TabIndex = 16
        Me.lbl_tvrtka.Text = "x Zalmelix d.o.o."
        Me.lbl_tvrtka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat9
        '
        Me.lbl_stat9.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat9.Location = New System.Drawing.Point(380, 139)
        Me.lbl_stat9.Name = "lbl_stat9"
        Me.lbl_stat9.Size = New System.Drawing.Size(105, 29)
        Me.lbl_stat9.TabIndex = 17
        Me.lbl_stat9.Text = "x Osoba:"
        Me.lbl_stat9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat8
        '
        Me.lbl_stat8.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat8.Location = New System.Drawing.Point(380, 101)
        Me.lbl_stat8.Name = "lbl_stat8"
        Me.lbl_stat8.Size = New System.Drawing.Size(105, 29)
        Me.lbl_stat8.TabIndex = 15
        Me.lbl_stat8.Text = "x Tvrtka:"
        Me.lbl_stat8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stol
        '
        Me.lbl_stol.AutoEllipsis = True
        Me.lbl_stol.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stol.Location = New System.Drawing.Point(134, 218)
        Me.lbl_stol.Name = "lbl_stol"
        Me.lbl_stol.Size = New System.Drawing.Size(237, 24)
        Me.lbl_stol.TabIndex = 12
        Me.lbl_stol.Text = "x Stol 1"
        Me.lbl_stol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat6
        '
        Me.lbl_stat6.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat6.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat6.Location = New System.Drawing.Point(13, 218)
        Me.lbl_stat6.Name = "lbl_stat6"
        Me.lbl_stat6.Size = New System.Drawing.Size(120, 24)
        Me.lbl_stat6.TabIndex = 11
        Me.lbl_stat6.Text = "xStol:"
        Me.lbl_stat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_kasa
        '
        Me.lbl_kasa.AutoEllipsis = True
        Me.lbl_kasa.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kasa.Location = New System.Drawing.Point(134, 193)
        Me.lbl_kasa.Name = "lbl_kasa"
        Me.lbl_kasa.Size = New System.Drawing.Size(237, 24)
        Me.lbl_kasa.TabIndex = 10
        Me.lbl_kasa.Text = "x Kasa 1"
        Me.lbl_kasa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat5
        '
        Me.lbl_stat5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat5.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat5.Location = New System.Drawing.Point(13, 193)
        Me.lbl_stat5.Name = "lbl_stat5"
        Me.lbl_stat5.Size = New System.Drawing.Size(120, 24)
        Me.lbl_stat5.TabIndex = 9
        Me.lbl_stat5.Text = "x Kasa:"
        Me.lbl_stat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj_dnevni
        '
        Me.lbl_broj_dnevni.AutoEllipsis = True
        Me.lbl_broj_dnevni.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_dnevni.Location = New System.Drawing.Point(162, 103)
        Me.lbl_broj_dnevni.Name = "lbl_broj_dnevni"
        Me.lbl_broj_dnevni.Size = New System.Drawing.Size(209, 29)
        Me.lbl_broj_dnevni.TabIndex = 4
        Me.lbl_broj_dnevni.Text = "x 123456"
        Me.lbl_broj_dnevni.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat2.Location = New System.Drawing.Point(12, 103)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(149, 29)
        Me.lbl_stat2.TabIndex = 3
        Me.lbl_stat2.Text = "x Dnevni broj:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_konobar
        '
        Me.lbl_konobar.AutoEllipsis = True
        Me.lbl_konobar.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_konobar.Location = New System.Drawing.Point(486, 68)
        Me.lbl_konobar.Name = "lbl_konobar"
        Me.lbl_konobar.Size = New System.Drawing.Size(368, 29)
        Me.lbl_konobar.TabIndex = 14
        Me.lbl_konobar.Text = "x Mario Maric"
        Me.lbl_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat7
        '
        Me.lbl_stat7.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat7.Location = New System.Drawing.Point(380, 68)
        Me.lbl_stat7.Name = "lbl_stat7"
        Me.lbl_stat7.Size = New System.Drawing.Size(105, 29)
        Me.lbl_stat7.TabIndex = 13
        Me.lbl_stat7.Text = "x Konobar:"
        Me.lbl_stat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_vrijeme
        '
        Me.lbl_vrijeme.AutoEllipsis = True
        Me.lbl_vrijeme.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_vrijeme.Location = New System.Drawing.Point(134, 133)
        Me.lbl_vrijeme.Name = "lbl_vrijeme"
        Me.lbl_vrijeme.Size = New System.Drawing.Size(237, 29)
        Me.lbl_vrijeme.TabIndex = 6
        Me.lbl_vrijeme.Text = "x 12.12.2009 12:56:45"
        Me.lbl_vrijeme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat3.Location = New System.Drawing.Point(12, 133)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(121, 29)
        Me.lbl_stat3.TabIndex = 5
        Me.lbl_stat3.Text = "x Vrijeme:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj_full
        '
        Me.lbl_broj_full.AutoEllipsis = True
        Me.lbl_broj_full.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_full.Location = New System.Drawing.Point(196, 59)
        Me.lbl_broj_full.Name = "lbl_broj_full"
        Me.lbl_broj_full.Size = New System.Drawing.Size(175, 43)
        Me.lbl_broj_full.TabIndex = 2
        Me.lbl_broj_full.Text = "x 123456"
        Me.lbl_broj_full.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat1.Location = New System.Drawing.Point(12, 68)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(181, 29)
        Me.lbl_stat1.TabIndex = 1
        Me.lbl_stat1.Text = "x Broj konzumacije:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGrid
        '
        Me.PanelGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Controls.Add(Me.UltraButton_page_up)
        Me.PanelGrid.Controls.Add(Me.UltraButton_page_down)
        Me.PanelGrid.Controls.Add(Me.UltraButton_up)
        Me.PanelGrid.Controls.Add(Me.UltraButton_down)
        Me.PanelGrid.Location = New System.Drawing.Point(0, 245)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(862, 308)
        Me.PanelGrid.TabIndex = 23
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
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
        HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        HeaderAppearance.FontData.BoldAsString = "True"
        HeaderAppearance.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = HeaderAppearance
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = SelectedRowAppearance
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance3.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(762, 302)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Me.UltraButton_page_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance12
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(770, 0)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance13
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 68)
        Me.UltraButton_page_up.TabIndex = 1
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Me.UltraButton_page_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance14
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(770, 216)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance15
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 68)
        Me.UltraButton_page_down.TabIndex = 4
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance16
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(770, 72)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance17
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 68)
        Me.UltraButton_up.TabIndex = 2
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance18
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(770, 144)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance19
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 68)
        Me.UltraButton_down.TabIndex = 3
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 680)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(865, 26)
        Me.lab_F_options.TabIndex = 30
        Me.lab_F_options.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena po" & _
            "dataka"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Me.UltraButton_Tisak.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance20
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(430, 629)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance5
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(208, 72)
        Me.UltraButton_Tisak.TabIndex = 31
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(644, 629)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(208, 72)
        Me.UltraButton_Cancel.TabIndex = 32
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_nadnevak
        '
        Me.lbl_nadnevak.AutoEllipsis = True
        Me.lbl_nadnevak.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nadnevak.Location = New System.Drawing.Point(134, 163)
        Me.lbl_nadnevak.Name = "lbl_nadnevak"
        Me.lbl_nadnevak.Size = New System.Drawing.Size(237, 29)
        Me.lbl_nadnevak.TabIndex = 8
        Me.lbl_nadnevak.Text = "x 12.12.2009"
        Me.lbl_nadnevak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat4
        '
        Me.lbl_stat4.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat4.Location = New System.Drawing.Point(13, 163)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(120, 29)
        Me.lbl_stat4.TabIndex = 7
        Me.lbl_stat4.Text = "x Nadnevak:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_napomena
        '
        Me.lbl_napomena.AutoEllipsis = True
        Me.lbl_napomena.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_napomena.Location = New System.Drawing.Point(462, 206)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lbl_napomena.Size = New System.Drawing.Size(392, 34)
        Me.lbl_napomena.TabIndex = 22
        Me.lbl_napomena.Text = "x 123456789012 3456789012345678901234567890"
        '
        'lbl_stat11
        '
        Me.lbl_stat11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat11.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat11.Location = New System.Drawing.Point(381, 206)
        Me.lbl_stat11.Name = "lbl_stat11"
        Me.lbl_stat11.Size = New System.Drawing.Size(80, 18)
        Me.lbl_stat11.TabIndex = 21
        Me.lbl_stat11.Text = "xNapomena:"
        Me.lbl_stat11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PNP
        '
        Me.lbl_PNP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PNP.AutoEllipsis = True
        Me.lbl_PNP.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP.Location = New System.Drawing.Point(125, 582)
        Me.lbl_PNP.Name = "lbl_PNP"
        Me.lbl_PNP.Size = New System.Drawing.Size(153, 44)
        Me.lbl_PNP.TabIndex = 25
        Me.lbl_PNP.Text = "x 134.234,67"
        Me.lbl_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat12
        '
        Me.lbl_stat12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat12.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat12.Location = New System.Drawing.Point(47, 582)
        Me.lbl_stat12.Name = "lbl_stat12"
        Me.lbl_stat12.Size = New System.Drawing.Size(77, 44)
        Me.lbl_stat12.TabIndex = 24
        Me.lbl_stat12.Text = "x PNP:"
        Me.lbl_stat12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_PDV
        '
        Me.lbl_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PDV.AutoEllipsis = True
        Me.lbl_PDV.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV.Location = New System.Drawing.Point(355, 582)
        Me.lbl_PDV.Name = "lbl_PDV"
        Me.lbl_PDV.Size = New System.Drawing.Size(159, 44)
        Me.lbl_PDV.TabIndex = 27
        Me.lbl_PDV.Text = "x 634.234,67"
        Me.lbl_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat13
        '
        Me.lbl_stat13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat13.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat13.Location = New System.Drawing.Point(279, 582)
        Me.lbl_stat13.Name = "lbl_stat13"
        Me.lbl_stat13.Size = New System.Drawing.Size(75, 44)
        Me.lbl_stat13.TabIndex = 26
        Me.lbl_stat13.Text = "x PDV:"
        Me.lbl_stat13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat14
        '
        Me.lbl_stat14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat14.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat14.Location = New System.Drawing.Point(515, 582)
        Me.lbl_stat14.Name = "lbl_stat14"
        Me.lbl_stat14.Size = New System.Drawing.Size(76, 44)
        Me.lbl_stat14.TabIndex = 28
        Me.lbl_stat14.Text = "x Iznos:"
        Me.lbl_stat14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_iznos
        '
        Me.lbl_iznos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_iznos.AutoEllipsis = True
        Me.lbl_iznos.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_iznos.Location = New System.Drawing.Point(592, 582)
        Me.lbl_iznos.Name = "lbl_iznos"
        Me.lbl_iznos.Size = New System.Drawing.Size(259, 44)
        Me.lbl_iznos.TabIndex = 29
        Me.lbl_iznos.Text = "x 2.634.234,67"
        Me.lbl_iznos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_headline.Location = New System.Drawing.Point(12, 3)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(842, 54)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x DETALJI KONZUMACIJE"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_popust
        '
        Me.lbl_popust.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_popust.AutoEllipsis = True
        Me.lbl_popust.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_popust.Location = New System.Drawing.Point(163, 556)
        Me.lbl_popust.Name = "lbl_popust"
        Me.lbl_popust.Size = New System.Drawing.Size(153, 25)
        Me.lbl_popust.TabIndex = 34
        Me.lbl_popust.Text = "x 134.234,67"
        Me.lbl_popust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat16
        '
        Me.lbl_stat16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat16.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat16.Location = New System.Drawing.Point(46, 556)
        Me.lbl_stat16.Name = "lbl_stat16"
        Me.lbl_stat16.Size = New System.Drawing.Size(116, 25)
        Me.lbl_stat16.TabIndex = 33
        Me.lbl_stat16.Text = "x Ppopust:"
        Me.lbl_stat16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_iznos_bez_popusta
        '
        Me.lbl_iznos_bez_popusta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_iznos_bez_popusta.AutoEllipsis = True
        Me.lbl_iznos_bez_popusta.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_iznos_bez_popusta.Location = New System.Drawing.Point(489, 556)
        Me.lbl_iznos_bez_popusta.Name = "lbl_iznos_bez_popusta"
        Me.lbl_iznos_bez_popusta.Size = New System.Drawing.Size(153, 25)
        Me.lbl_iznos_bez_popusta.TabIndex = 36
        Me.lbl_iznos_bez_popusta.Text = "x 134.234,67"
        Me.lbl_iznos_bez_popusta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat15
        '
        Me.lbl_stat15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat15.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat15.Location = New System.Drawing.Point(317, 556)
        Me.lbl_stat15.Name = "lbl_stat15"
        Me.lbl_stat15.Size = New System.Drawing.Size(171, 25)
        Me.lbl_stat15.TabIndex = 35
        Me.lbl_stat15.Text = "x Iznos bez popusta:"
        Me.lbl_stat15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraButton_KreirajIzdatnicu
        '
        Me.UltraButton_KreirajIzdatnicu.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KreirajIzdatnicu.Appearance = Appearance9
        Me.UltraButton_KreirajIzdatnicu.Location = New System.Drawing.Point(216, 629)
        Me.UltraButton_KreirajIzdatnicu.Name = "UltraButton_KreirajIzdatnicu"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KreirajIzdatnicu.PressedAppearance = Appearance4
        Me.UltraButton_KreirajIzdatnicu.Size = New System.Drawing.Size(208, 72)
        Me.UltraButton_KreirajIzdatnicu.TabIndex = 7
        Me.UltraButton_KreirajIzdatnicu.Text = "x Kreiraj izdatnicu"
        Me.UltraButton_KreirajIzdatnicu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Manag_KONZUMACIJA_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(859, 707)
        Me.Controls.Add(Me.UltraButton_KreirajIzdatnicu)
        Me.Controls.Add(Me.lbl_iznos_bez_popusta)
        Me.Controls.Add(Me.lbl_stat15)
        Me.Controls.Add(Me.lbl_popust)
        Me.Controls.Add(Me.lbl_stat16)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lbl_PNP)
        Me.Controls.Add(Me.lbl_stat12)
        Me.Controls.Add(Me.lbl_PDV)
        Me.Controls.Add(Me.lbl_stat13)
        Me.Controls.Add(Me.lbl_stat14)
        Me.Controls.Add(Me.lbl_iznos)
        Me.Controls.Add(Me.lbl_napomena)
        Me.Controls.Add(Me.lbl_stat11)
        Me.Controls.Add(Me.lbl_nadnevak)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.UltraButton_Tisak)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.PanelGrid)
        Me.Controls.Add(Me.lbl_racun)
        Me.Controls.Add(Me.lbl_stat10)
        Me.Controls.Add(Me.lbl_narucitelj)
        Me.Controls.Add(Me.lbl_tvrtka)
        Me.Controls.Add(Me.lbl_stat9)
        Me.Controls.Add(Me.lbl_stat8)
        Me.Controls.Add(Me.lbl_stol)
        Me.Controls.Add(Me.lbl_stat6)
        Me.Controls.Add(Me.lbl_kasa)
        Me.Controls.Add(Me.lbl_stat5)
        Me.Controls.Add(Me.lbl_broj_dnevni)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.lbl_konobar)
        Me.Controls.Add(Me.lbl_stat7)
        Me.Controls.Add(Me.lbl_vrijeme)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_broj_full)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_KONZUMACIJA_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_KONZUMACIJA_Item"
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_racun As System.Windows.Forms.Label
    Friend WithEvents lbl_stat10 As System.Windows.Forms.Label
    Friend WithEvents lbl_narucitelj As System.Windows.Forms.Label
    Friend WithEvents lbl_tvrtka As System.Windows.Forms.Label
    Friend WithEvents lbl_stat9 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat8 As System.Windows.Forms.Label
    Friend WithEvents lbl_stol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat6 As System.Windows.Forms.Label
    Friend WithEvents lbl_kasa As System.Windows.Forms.Label
    Friend WithEvents lbl_stat5 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_dnevni As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_konobar As System.Windows.Forms.Label
    Friend WithEvents lbl_stat7 As System.Windows.Forms.Label
    Friend WithEvents lbl_vrijeme As System.Windows.Forms.Label
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_full As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_nadnevak As System.Windows.Forms.Label
    Friend WithEvents lbl_stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_napomena As System.Windows.Forms.Label
    Friend WithEvents lbl_stat11 As System.Windows.Forms.Label
    Friend WithEvents lbl_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_stat12 As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV As System.Windows.Forms.Label
    Private WithEvents lbl_stat13 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat14 As System.Windows.Forms.Label
    Friend WithEvents lbl_iznos As System.Windows.Forms.Label
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lbl_popust As System.Windows.Forms.Label
    Friend WithEvents lbl_stat16 As System.Windows.Forms.Label
    Friend WithEvents lbl_iznos_bez_popusta As System.Windows.Forms.Label
    Friend WithEvents lbl_stat15 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_KreirajIzdatnicu As Infragistics.Win.Misc.UltraButton
End Class
