<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Skladiste_IZDATNICA_AutoKorekcija_Item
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance223 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_IZDATNICA_AutoKorekcija_Item))
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance251 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance249 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_Stat_12 = New System.Windows.Forms.Label()
        Me.lbl_Stat_11 = New System.Windows.Forms.Label()
        Me.lbl_Stat_10 = New System.Windows.Forms.Label()
        Me.lbl_Count_Diff_POV_NAK = New System.Windows.Forms.Label()
        Me.lbl_Count_Diff_PDV = New System.Windows.Forms.Label()
        Me.lbl_Count_Diff_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_Count_Diff_TOTAL = New System.Windows.Forms.Label()
        Me.lbl_Count_New_POV_NAK = New System.Windows.Forms.Label()
        Me.lbl_Count_New_PDV = New System.Windows.Forms.Label()
        Me.lbl_Count_New_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_Count_New_TOTAL = New System.Windows.Forms.Label()
        Me.lbl_Stat_6 = New System.Windows.Forms.Label()
        Me.lbl_Count_POV_NAK = New System.Windows.Forms.Label()
        Me.lbl_Stat_7 = New System.Windows.Forms.Label()
        Me.lbl_Stat_9 = New System.Windows.Forms.Label()
        Me.lbl_Count_PDV = New System.Windows.Forms.Label()
        Me.lbl_Count_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_Stat_8 = New System.Windows.Forms.Label()
        Me.lbl_Count_TOTAL = New System.Windows.Forms.Label()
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
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.lbl_opis = New System.Windows.Forms.Label()
        Me.lbl_Stat_5 = New System.Windows.Forms.Label()
        Me.lbl_napomena = New System.Windows.Forms.Label()
        Me.lbl_mjesto_otpreme_id = New System.Windows.Forms.Label()
        Me.lbl_datum = New System.Windows.Forms.Label()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.lbl_broj = New System.Windows.Forms.Label()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_mjesto_otpreme = New System.Windows.Forms.Label()
        Me.Panel_Back.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Stat_12
        '
        Me.lbl_Stat_12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_12.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_Stat_12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_12.Location = New System.Drawing.Point(222, 613)
        Me.lbl_Stat_12.Name = "lbl_Stat_12"
        Me.lbl_Stat_12.Size = New System.Drawing.Size(178, 20)
        Me.lbl_Stat_12.TabIndex = 16
        Me.lbl_Stat_12.Text = "x Ukupno razlika:"
        Me.lbl_Stat_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_11
        '
        Me.lbl_Stat_11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_11.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_Stat_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_11.Location = New System.Drawing.Point(222, 592)
        Me.lbl_Stat_11.Name = "lbl_Stat_11"
        Me.lbl_Stat_11.Size = New System.Drawing.Size(178, 20)
        Me.lbl_Stat_11.TabIndex = 15
        Me.lbl_Stat_11.Text = "x Ukupno nove vrijednosti:"
        Me.lbl_Stat_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_10
        '
        Me.lbl_Stat_10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_10.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_Stat_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_10.Location = New System.Drawing.Point(222, 571)
        Me.lbl_Stat_10.Name = "lbl_Stat_10"
        Me.lbl_Stat_10.Size = New System.Drawing.Size(178, 20)
        Me.lbl_Stat_10.TabIndex = 14
        Me.lbl_Stat_10.Text = "x Ukupno za izdatnicu:"
        Me.lbl_Stat_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_Diff_POV_NAK
        '
        Me.lbl_Count_Diff_POV_NAK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_Diff_POV_NAK.AutoEllipsis = True
        Me.lbl_Count_Diff_POV_NAK.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_Diff_POV_NAK.Location = New System.Drawing.Point(401, 613)
        Me.lbl_Count_Diff_POV_NAK.Name = "lbl_Count_Diff_POV_NAK"
        Me.lbl_Count_Diff_POV_NAK.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_Diff_POV_NAK.TabIndex = 20
        Me.lbl_Count_Diff_POV_NAK.Text = "4.512.234,56"
        Me.lbl_Count_Diff_POV_NAK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_Diff_PDV
        '
        Me.lbl_Count_Diff_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_Diff_PDV.AutoEllipsis = True
        Me.lbl_Count_Diff_PDV.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_Diff_PDV.Location = New System.Drawing.Point(659, 613)
        Me.lbl_Count_Diff_PDV.Name = "lbl_Count_Diff_PDV"
        Me.lbl_Count_Diff_PDV.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_Diff_PDV.TabIndex = 28
        Me.lbl_Count_Diff_PDV.Text = "4.512.234,56"
        Me.lbl_Count_Diff_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_Diff_OSNOVICA
        '
        Me.lbl_Count_Diff_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_Diff_OSNOVICA.AutoEllipsis = True
        Me.lbl_Count_Diff_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_Diff_OSNOVICA.Location = New System.Drawing.Point(530, 613)
        Me.lbl_Count_Diff_OSNOVICA.Name = "lbl_Count_Diff_OSNOVICA"
        Me.lbl_Count_Diff_OSNOVICA.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_Diff_OSNOVICA.TabIndex = 24
        Me.lbl_Count_Diff_OSNOVICA.Text = "4.512.234,56"
        Me.lbl_Count_Diff_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_Diff_TOTAL
        '
        Me.lbl_Count_Diff_TOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_Diff_TOTAL.AutoEllipsis = True
        Me.lbl_Count_Diff_TOTAL.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_Diff_TOTAL.Location = New System.Drawing.Point(788, 613)
        Me.lbl_Count_Diff_TOTAL.Name = "lbl_Count_Diff_TOTAL"
        Me.lbl_Count_Diff_TOTAL.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_Diff_TOTAL.TabIndex = 32
        Me.lbl_Count_Diff_TOTAL.Text = "34.542.234,56"
        Me.lbl_Count_Diff_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_New_POV_NAK
        '
        Me.lbl_Count_New_POV_NAK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_New_POV_NAK.AutoEllipsis = True
        Me.lbl_Count_New_POV_NAK.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_New_POV_NAK.Location = New System.Drawing.Point(401, 592)
        Me.lbl_Count_New_POV_NAK.Name = "lbl_Count_New_POV_NAK"
        Me.lbl_Count_New_POV_NAK.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_New_POV_NAK.TabIndex = 19
        Me.lbl_Count_New_POV_NAK.Text = "4.512.234,56"
        Me.lbl_Count_New_POV_NAK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_New_PDV
        '
        Me.lbl_Count_New_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_New_PDV.AutoEllipsis = True
        Me.lbl_Count_New_PDV.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_New_PDV.Location = New System.Drawing.Point(659, 592)
        Me.lbl_Count_New_PDV.Name = "lbl_Count_New_PDV"
        Me.lbl_Count_New_PDV.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_New_PDV.TabIndex = 27
        Me.lbl_Count_New_PDV.Text = "4.512.234,56"
        Me.lbl_Count_New_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_New_OSNOVICA
        '
        Me.lbl_Count_New_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_New_OSNOVICA.AutoEllipsis = True
        Me.lbl_Count_New_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_New_OSNOVICA.Location = New System.Drawing.Point(530, 592)
        Me.lbl_Count_New_OSNOVICA.Name = "lbl_Count_New_OSNOVICA"
        Me.lbl_Count_New_OSNOVICA.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_New_OSNOVICA.TabIndex = 23
        Me.lbl_Count_New_OSNOVICA.Text = "4.512.234,56"
        Me.lbl_Count_New_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_New_TOTAL
        '
        Me.lbl_Count_New_TOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_New_TOTAL.AutoEllipsis = True
        Me.lbl_Count_New_TOTAL.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_New_TOTAL.Location = New System.Drawing.Point(788, 592)
        Me.lbl_Count_New_TOTAL.Name = "lbl_Count_New_TOTAL"
        Me.lbl_Count_New_TOTAL.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_New_TOTAL.TabIndex = 31
        Me.lbl_Count_New_TOTAL.Text = "34.542.234,56"
        Me.lbl_Count_New_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_6
        '
        Me.lbl_Stat_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_6.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_Stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_6.Location = New System.Drawing.Point(401, 550)
        Me.lbl_Stat_6.Name = "lbl_Stat_6"
        Me.lbl_Stat_6.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Stat_6.TabIndex = 17
        Me.lbl_Stat_6.Text = "x Pov.nak.:"
        Me.lbl_Stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_POV_NAK
        '
        Me.lbl_Count_POV_NAK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_POV_NAK.AutoEllipsis = True
        Me.lbl_Count_POV_NAK.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_POV_NAK.Location = New System.Drawing.Point(401, 571)
        Me.lbl_Count_POV_NAK.Name = "lbl_Count_POV_NAK"
        Me.lbl_Count_POV_NAK.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_POV_NAK.TabIndex = 18
        Me.lbl_Count_POV_NAK.Text = "4.512.234,56"
        Me.lbl_Count_POV_NAK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_7
        '
        Me.lbl_Stat_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_7.Location = New System.Drawing.Point(530, 550)
        Me.lbl_Stat_7.Name = "lbl_Stat_7"
        Me.lbl_Stat_7.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Stat_7.TabIndex = 21
        Me.lbl_Stat_7.Text = "x Osnovica:"
        Me.lbl_Stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_9
        '
        Me.lbl_Stat_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_9.Location = New System.Drawing.Point(788, 550)
        Me.lbl_Stat_9.Name = "lbl_Stat_9"
        Me.lbl_Stat_9.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Stat_9.TabIndex = 29
        Me.lbl_Stat_9.Text = "x Ukupno:"
        Me.lbl_Stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_PDV
        '
        Me.lbl_Count_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_PDV.AutoEllipsis = True
        Me.lbl_Count_PDV.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_PDV.Location = New System.Drawing.Point(659, 571)
        Me.lbl_Count_PDV.Name = "lbl_Count_PDV"
        Me.lbl_Count_PDV.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_PDV.TabIndex = 26
        Me.lbl_Count_PDV.Text = "4.512.234,56"
        Me.lbl_Count_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_OSNOVICA
        '
        Me.lbl_Count_OSNOVICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_OSNOVICA.AutoEllipsis = True
        Me.lbl_Count_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_OSNOVICA.Location = New System.Drawing.Point(530, 571)
        Me.lbl_Count_OSNOVICA.Name = "lbl_Count_OSNOVICA"
        Me.lbl_Count_OSNOVICA.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_OSNOVICA.TabIndex = 22
        Me.lbl_Count_OSNOVICA.Text = "4.512.234,56"
        Me.lbl_Count_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_8
        '
        Me.lbl_Stat_8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat_8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_8.Location = New System.Drawing.Point(659, 550)
        Me.lbl_Stat_8.Name = "lbl_Stat_8"
        Me.lbl_Stat_8.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Stat_8.TabIndex = 25
        Me.lbl_Stat_8.Text = "x PDV:"
        Me.lbl_Stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Count_TOTAL
        '
        Me.lbl_Count_TOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Count_TOTAL.AutoEllipsis = True
        Me.lbl_Count_TOTAL.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Count_TOTAL.Location = New System.Drawing.Point(788, 571)
        Me.lbl_Count_TOTAL.Name = "lbl_Count_TOTAL"
        Me.lbl_Count_TOTAL.Size = New System.Drawing.Size(128, 20)
        Me.lbl_Count_TOTAL.TabIndex = 30
        Me.lbl_Count_TOTAL.Text = "34.542.234,56"
        Me.lbl_Count_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Back
        '
        Me.Panel_Back.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Back.Controls.Add(Me.UltraGrid_Main)
        Me.Panel_Back.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.Panel_Back.Location = New System.Drawing.Point(0, 150)
        Me.Panel_Back.Name = "Panel_Back"
        Me.Panel_Back.Size = New System.Drawing.Size(1000, 397)
        Me.Panel_Back.TabIndex = 13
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
        Appearance222.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance222
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance53
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance52
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance223.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance223
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(916, 394)
        Me.UltraGrid_Main.TabIndex = 0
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
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(80, 391)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance180.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance180.ForeColor = System.Drawing.Color.Gray
        Appearance180.Image = resources.GetObject("Appearance10.Image")
        Appearance180.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance180.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance180
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance10
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(70, 88)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = resources.GetObject("Appearance12.Image")
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance13
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 98)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance11
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(70, 88)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.Image = resources.GetObject("Appearance24.Image")
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance12
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 288)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance251.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance251
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(70, 88)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance249.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance249.ForeColor = System.Drawing.Color.Gray
        Appearance249.Image = resources.GetObject("Appearance26.Image")
        Appearance249.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance249.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance249
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 192)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance136.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance136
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
        Me.lbl_description.Text = "xBlue POS nudi automatsku korekciju Izdatnice na način da se izvrše provjere prosj" & _
            "ječnih cijena za sve stavke u listi i napravi ažuriranje izdatnice."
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
        Me.lbl_main.Text = "x AUTOMATSKA KOREKCIJA IZDATNICE"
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
        Me.Panel_Bottom_Buttons.TabIndex = 34
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Me.UltraButton_Redoslijed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance137.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance137
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(432, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance138.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance138
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Redoslijed.TabIndex = 0
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance139.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance139.FontData.BoldAsString = "True"
        Appearance139.Image = resources.GetObject("Appearance8.Image")
        Appearance139.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance139.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance139
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(804, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance14
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Cancel.TabIndex = 2
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_AutoKorekcija
        '
        Me.UltraButton_AutoKorekcija.AcceptsFocus = False
        Me.UltraButton_AutoKorekcija.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_AutoKorekcija.Appearance = Appearance15
        Me.UltraButton_AutoKorekcija.Location = New System.Drawing.Point(618, 3)
        Me.UltraButton_AutoKorekcija.Name = "UltraButton_AutoKorekcija"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_AutoKorekcija.PressedAppearance = Appearance17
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
        Me.lab_F_options.TabIndex = 33
        Me.lab_F_options.Text = "xxx F8 - Brisi   (slovo) - Trazi    ENTER - Pregled podataka    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(6, 95)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(144, 26)
        Me.lbl_Stat_4.TabIndex = 9
        Me.lbl_Stat_4.Text = "xOpis izdatnice:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_opis
        '
        Me.lbl_opis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_opis.AutoEllipsis = True
        Me.lbl_opis.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_opis.Location = New System.Drawing.Point(151, 95)
        Me.lbl_opis.Name = "lbl_opis"
        Me.lbl_opis.Size = New System.Drawing.Size(838, 26)
        Me.lbl_opis.TabIndex = 10
        Me.lbl_opis.Text = "623456789052345678901234567890"
        Me.lbl_opis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_5
        '
        Me.lbl_Stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_5.Location = New System.Drawing.Point(6, 122)
        Me.lbl_Stat_5.Name = "lbl_Stat_5"
        Me.lbl_Stat_5.Size = New System.Drawing.Size(119, 26)
        Me.lbl_Stat_5.TabIndex = 11
        Me.lbl_Stat_5.Text = "xNapomena:"
        Me.lbl_Stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_napomena
        '
        Me.lbl_napomena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_napomena.AutoEllipsis = True
        Me.lbl_napomena.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_napomena.Location = New System.Drawing.Point(126, 122)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.Size = New System.Drawing.Size(863, 26)
        Me.lbl_napomena.TabIndex = 12
        Me.lbl_napomena.Text = "623456789052345678901234567890"
        Me.lbl_napomena.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_mjesto_otpreme_id
        '
        Me.lbl_mjesto_otpreme_id.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_mjesto_otpreme_id.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_mjesto_otpreme_id.ForeColor = System.Drawing.Color.White
        Me.lbl_mjesto_otpreme_id.Location = New System.Drawing.Point(947, 68)
        Me.lbl_mjesto_otpreme_id.Name = "lbl_mjesto_otpreme_id"
        Me.lbl_mjesto_otpreme_id.Size = New System.Drawing.Size(38, 26)
        Me.lbl_mjesto_otpreme_id.TabIndex = 8
        Me.lbl_mjesto_otpreme_id.Text = "1234"
        Me.lbl_mjesto_otpreme_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_mjesto_otpreme_id.Visible = False
        '
        'lbl_datum
        '
        Me.lbl_datum.AutoEllipsis = True
        Me.lbl_datum.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datum.Location = New System.Drawing.Point(418, 68)
        Me.lbl_datum.Name = "lbl_datum"
        Me.lbl_datum.Size = New System.Drawing.Size(148, 26)
        Me.lbl_datum.TabIndex = 5
        Me.lbl_datum.Text = "x 12.12. 2009"
        Me.lbl_datum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(232, 68)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(185, 26)
        Me.lbl_Stat_3.TabIndex = 4
        Me.lbl_Stat_3.Text = "xDatum izdatnice:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(6, 68)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(138, 26)
        Me.lbl_Stat_1.TabIndex = 2
        Me.lbl_Stat_1.Text = "xBroj izdatnice:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj
        '
        Me.lbl_broj.AutoEllipsis = True
        Me.lbl_broj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj.Location = New System.Drawing.Point(145, 68)
        Me.lbl_broj.Name = "lbl_broj"
        Me.lbl_broj.Size = New System.Drawing.Size(82, 26)
        Me.lbl_broj.TabIndex = 3
        Me.lbl_broj.Text = "x1234"
        Me.lbl_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(567, 68)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(169, 26)
        Me.lbl_Stat_2.TabIndex = 6
        Me.lbl_Stat_2.Text = "xUdaljena lokacija:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_mjesto_otpreme
        '
        Me.lbl_mjesto_otpreme.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_mjesto_otpreme.AutoEllipsis = True
        Me.lbl_mjesto_otpreme.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_mjesto_otpreme.Location = New System.Drawing.Point(737, 68)
        Me.lbl_mjesto_otpreme.Name = "lbl_mjesto_otpreme"
        Me.lbl_mjesto_otpreme.Size = New System.Drawing.Size(252, 26)
        Me.lbl_mjesto_otpreme.TabIndex = 7
        Me.lbl_mjesto_otpreme.Text = "Sample text"
        Me.lbl_mjesto_otpreme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Skladiste_IZDATNICA_AutoKorekcija_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.lbl_opis)
        Me.Controls.Add(Me.lbl_Stat_5)
        Me.Controls.Add(Me.lbl_napomena)
        Me.Controls.Add(Me.lbl_mjesto_otpreme_id)
        Me.Controls.Add(Me.lbl_datum)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Controls.Add(Me.lbl_broj)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Controls.Add(Me.lbl_mjesto_otpreme)
        Me.Controls.Add(Me.lbl_Stat_12)
        Me.Controls.Add(Me.lbl_Stat_11)
        Me.Controls.Add(Me.lbl_Stat_10)
        Me.Controls.Add(Me.lbl_Count_Diff_POV_NAK)
        Me.Controls.Add(Me.lbl_Count_Diff_PDV)
        Me.Controls.Add(Me.lbl_Count_Diff_OSNOVICA)
        Me.Controls.Add(Me.lbl_Count_Diff_TOTAL)
        Me.Controls.Add(Me.lbl_Count_New_POV_NAK)
        Me.Controls.Add(Me.lbl_Count_New_PDV)
        Me.Controls.Add(Me.lbl_Count_New_OSNOVICA)
        Me.Controls.Add(Me.lbl_Count_New_TOTAL)
        Me.Controls.Add(Me.lbl_Stat_6)
        Me.Controls.Add(Me.lbl_Count_POV_NAK)
        Me.Controls.Add(Me.lbl_Stat_7)
        Me.Controls.Add(Me.lbl_Stat_9)
        Me.Controls.Add(Me.lbl_Count_PDV)
        Me.Controls.Add(Me.lbl_Count_OSNOVICA)
        Me.Controls.Add(Me.lbl_Stat_8)
        Me.Controls.Add(Me.lbl_Count_TOTAL)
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
        Me.Name = "frm_Skladiste_IZDATNICA_AutoKorekcija_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_IZDATNICA_AutoKorekcija_Item"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Back.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Stat_12 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_Diff_POV_NAK As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_Diff_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_Diff_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_Diff_TOTAL As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_New_POV_NAK As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_New_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_New_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_New_TOTAL As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_POV_NAK As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_TOTAL As System.Windows.Forms.Label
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
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_opis As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_napomena As System.Windows.Forms.Label
    Friend WithEvents lbl_mjesto_otpreme_id As System.Windows.Forms.Label
    Friend WithEvents lbl_datum As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_mjesto_otpreme As System.Windows.Forms.Label
End Class
