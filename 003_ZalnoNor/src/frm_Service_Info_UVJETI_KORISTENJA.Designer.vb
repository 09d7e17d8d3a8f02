<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Info_UVJETI_KORISTENJA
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Info_UVJETI_KORISTENJA))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_headline_1 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_01 = New System.Windows.Forms.Label()
        Me.panel_text = New System.Windows.Forms.Panel()
        Me.lbl_txt_headline_21 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_20 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_19 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_18 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_17 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_21 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_16 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_10 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_11 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_12 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_13 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_15 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_14 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_06 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_09 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_04 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_07 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_08 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_02 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_03 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_08 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_05 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_07 = New System.Windows.Forms.Label()
        Me.lbl_txt_headline_01 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_15 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_18 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_19 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_20 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_11 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_13 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_14 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_16 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_17 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_02 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_03 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_04 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_05 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_06 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_09 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_12 = New System.Windows.Forms.Label()
        Me.lbl_txt_text_10 = New System.Windows.Forms.Label()
        Me.My_FlowLayoutPanel = New System.Windows.Forms.Panel()
        Me.panel_bottom = New System.Windows.Forms.Panel()
        Me.UltraButton_Cancel_2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options = New System.Windows.Forms.Label()
        Me.lbl_description_1 = New System.Windows.Forms.Label()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.picbox_image = New System.Windows.Forms.PictureBox()
        Me.lbl_headline_2 = New System.Windows.Forms.Label()
        Me.lbl_description_3 = New System.Windows.Forms.Label()
        Me.lbl_description_4 = New System.Windows.Forms.Label()
        Me.lbl_description_2 = New System.Windows.Forms.Label()
        Me.Timer_Scrool = New System.Windows.Forms.Timer(Me.components)
        Me.panel_text.SuspendLayout()
        Me.My_FlowLayoutPanel.SuspendLayout()
        Me.panel_bottom.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.picbox_image, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_headline_1
        '
        Me.lbl_headline_1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline_1.ForeColor = System.Drawing.Color.White
        Me.lbl_headline_1.Location = New System.Drawing.Point(132, 1)
        Me.lbl_headline_1.Name = "lbl_headline_1"
        Me.lbl_headline_1.Size = New System.Drawing.Size(750, 36)
        Me.lbl_headline_1.TabIndex = 0
        Me.lbl_headline_1.Text = "BLUE POS - UGOVOR ZA KRAJNJEG KORISNIKA (EULA)"
        Me.lbl_headline_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_txt_text_01
        '
        Me.lbl_txt_text_01.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_01.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_01.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_01.Location = New System.Drawing.Point(3, 19)
        Me.lbl_txt_text_01.Name = "lbl_txt_text_01"
        Me.lbl_txt_text_01.Size = New System.Drawing.Size(190, 82)
        Me.lbl_txt_text_01.TabIndex = 1
        Me.lbl_txt_text_01.Text = resources.GetString("lbl_txt_text_01.Text")
        '
        'panel_text
        '
        Me.panel_text.BackColor = System.Drawing.Color.White
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_21)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_20)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_19)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_18)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_17)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_21)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_16)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_10)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_11)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_12)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_13)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_15)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_14)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_06)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_09)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_04)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_07)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_08)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_02)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_03)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_08)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_05)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_07)
        Me.panel_text.Controls.Add(Me.lbl_txt_headline_01)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_15)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_18)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_19)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_20)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_11)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_13)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_14)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_16)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_17)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_02)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_03)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_04)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_05)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_06)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_09)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_12)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_01)
        Me.panel_text.Controls.Add(Me.lbl_txt_text_10)
        Me.panel_text.Location = New System.Drawing.Point(10, 20)
        Me.panel_text.Name = "panel_text"
        Me.panel_text.Size = New System.Drawing.Size(775, 688)
        Me.panel_text.TabIndex = 0
        '
        'lbl_txt_headline_21
        '
        Me.lbl_txt_headline_21.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_21.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_21.Location = New System.Drawing.Point(579, 610)
        Me.lbl_txt_headline_21.Name = "lbl_txt_headline_21"
        Me.lbl_txt_headline_21.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_21.TabIndex = 40
        Me.lbl_txt_headline_21.Text = "ČLANAK 21"
        Me.lbl_txt_headline_21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_20
        '
        Me.lbl_txt_headline_20.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_20.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_20.Location = New System.Drawing.Point(579, 500)
        Me.lbl_txt_headline_20.Name = "lbl_txt_headline_20"
        Me.lbl_txt_headline_20.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_20.TabIndex = 38
        Me.lbl_txt_headline_20.Text = "ČLANAK 20"
        Me.lbl_txt_headline_20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_19
        '
        Me.lbl_txt_headline_19.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_19.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_19.Location = New System.Drawing.Point(579, 312)
        Me.lbl_txt_headline_19.Name = "lbl_txt_headline_19"
        Me.lbl_txt_headline_19.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_19.TabIndex = 36
        Me.lbl_txt_headline_19.Text = "ČLANAK 19"
        Me.lbl_txt_headline_19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_18
        '
        Me.lbl_txt_headline_18.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_18.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_18.Location = New System.Drawing.Point(579, 168)
        Me.lbl_txt_headline_18.Name = "lbl_txt_headline_18"
        Me.lbl_txt_headline_18.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_18.TabIndex = 34
        Me.lbl_txt_headline_18.Text = "ČLANAK 18"
        Me.lbl_txt_headline_18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_17
        '
        Me.lbl_txt_headline_17.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_17.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_17.Location = New System.Drawing.Point(579, 2)
        Me.lbl_txt_headline_17.Name = "lbl_txt_headline_17"
        Me.lbl_txt_headline_17.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_17.TabIndex = 32
        Me.lbl_txt_headline_17.Text = "ČLANAK 17"
        Me.lbl_txt_headline_17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_text_21
        '
        Me.lbl_txt_text_21.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_21.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_21.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_21.Location = New System.Drawing.Point(579, 627)
        Me.lbl_txt_text_21.Name = "lbl_txt_text_21"
        Me.lbl_txt_text_21.Size = New System.Drawing.Size(190, 48)
        Me.lbl_txt_text_21.TabIndex = 41
        Me.lbl_txt_text_21.Text = "Prilikom pokretanja Blue POS programa Korsnik je dužan prihvatiti Uvjete korištenj" &
    "a te se smatra da Korisnik prihvaća sva prava i obveze opisane u ovom ugovoru."
        '
        'lbl_txt_headline_16
        '
        Me.lbl_txt_headline_16.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_16.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_16.Location = New System.Drawing.Point(387, 590)
        Me.lbl_txt_headline_16.Name = "lbl_txt_headline_16"
        Me.lbl_txt_headline_16.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_16.TabIndex = 30
        Me.lbl_txt_headline_16.Text = "ČLANAK 16"
        Me.lbl_txt_headline_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_10
        '
        Me.lbl_txt_headline_10.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_10.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_10.Location = New System.Drawing.Point(387, 2)
        Me.lbl_txt_headline_10.Name = "lbl_txt_headline_10"
        Me.lbl_txt_headline_10.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_10.TabIndex = 18
        Me.lbl_txt_headline_10.Text = "ČLANAK 10"
        Me.lbl_txt_headline_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_11
        '
        Me.lbl_txt_headline_11.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_11.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_11.Location = New System.Drawing.Point(387, 114)
        Me.lbl_txt_headline_11.Name = "lbl_txt_headline_11"
        Me.lbl_txt_headline_11.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_11.TabIndex = 20
        Me.lbl_txt_headline_11.Text = "ČLANAK 11"
        Me.lbl_txt_headline_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_12
        '
        Me.lbl_txt_headline_12.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_12.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_12.Location = New System.Drawing.Point(387, 224)
        Me.lbl_txt_headline_12.Name = "lbl_txt_headline_12"
        Me.lbl_txt_headline_12.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_12.TabIndex = 22
        Me.lbl_txt_headline_12.Text = "ČLANAK 12"
        Me.lbl_txt_headline_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_13
        '
        Me.lbl_txt_headline_13.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_13.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_13.Location = New System.Drawing.Point(387, 334)
        Me.lbl_txt_headline_13.Name = "lbl_txt_headline_13"
        Me.lbl_txt_headline_13.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_13.TabIndex = 24
        Me.lbl_txt_headline_13.Text = "ČLANAK 13"
        Me.lbl_txt_headline_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_15
        '
        Me.lbl_txt_headline_15.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_15.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_15.Location = New System.Drawing.Point(387, 524)
        Me.lbl_txt_headline_15.Name = "lbl_txt_headline_15"
        Me.lbl_txt_headline_15.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_15.TabIndex = 28
        Me.lbl_txt_headline_15.Text = "ČLANAK 15"
        Me.lbl_txt_headline_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_14
        '
        Me.lbl_txt_headline_14.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_14.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_14.Location = New System.Drawing.Point(387, 446)
        Me.lbl_txt_headline_14.Name = "lbl_txt_headline_14"
        Me.lbl_txt_headline_14.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_14.TabIndex = 26
        Me.lbl_txt_headline_14.Text = "ČLANAK 14"
        Me.lbl_txt_headline_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_06
        '
        Me.lbl_txt_headline_06.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_06.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_06.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_06.Location = New System.Drawing.Point(3, 566)
        Me.lbl_txt_headline_06.Name = "lbl_txt_headline_06"
        Me.lbl_txt_headline_06.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_06.TabIndex = 10
        Me.lbl_txt_headline_06.Text = "ČLANAK 6"
        Me.lbl_txt_headline_06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_09
        '
        Me.lbl_txt_headline_09.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_09.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_09.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_09.Location = New System.Drawing.Point(195, 456)
        Me.lbl_txt_headline_09.Name = "lbl_txt_headline_09"
        Me.lbl_txt_headline_09.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_09.TabIndex = 16
        Me.lbl_txt_headline_09.Text = "ČLANAK 9"
        Me.lbl_txt_headline_09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_04
        '
        Me.lbl_txt_headline_04.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_04.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_04.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_04.Location = New System.Drawing.Point(3, 356)
        Me.lbl_txt_headline_04.Name = "lbl_txt_headline_04"
        Me.lbl_txt_headline_04.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_04.TabIndex = 6
        Me.lbl_txt_headline_04.Text = "ČLANAK 4"
        Me.lbl_txt_headline_04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_text_07
        '
        Me.lbl_txt_text_07.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_07.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_07.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_07.Location = New System.Drawing.Point(195, 19)
        Me.lbl_txt_text_07.Name = "lbl_txt_text_07"
        Me.lbl_txt_text_07.Size = New System.Drawing.Size(190, 148)
        Me.lbl_txt_text_07.TabIndex = 13
        Me.lbl_txt_text_07.Text = resources.GetString("lbl_txt_text_07.Text")
        '
        'lbl_txt_text_08
        '
        Me.lbl_txt_text_08.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_08.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_08.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_08.Location = New System.Drawing.Point(195, 185)
        Me.lbl_txt_text_08.Name = "lbl_txt_text_08"
        Me.lbl_txt_text_08.Size = New System.Drawing.Size(190, 270)
        Me.lbl_txt_text_08.TabIndex = 15
        Me.lbl_txt_text_08.Text = resources.GetString("lbl_txt_text_08.Text")
        '
        'lbl_txt_headline_02
        '
        Me.lbl_txt_headline_02.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_02.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_02.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_02.Location = New System.Drawing.Point(3, 102)
        Me.lbl_txt_headline_02.Name = "lbl_txt_headline_02"
        Me.lbl_txt_headline_02.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_02.TabIndex = 2
        Me.lbl_txt_headline_02.Text = "ČLANAK 2"
        Me.lbl_txt_headline_02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_03
        '
        Me.lbl_txt_headline_03.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_03.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_03.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_03.Location = New System.Drawing.Point(3, 224)
        Me.lbl_txt_headline_03.Name = "lbl_txt_headline_03"
        Me.lbl_txt_headline_03.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_03.TabIndex = 4
        Me.lbl_txt_headline_03.Text = "ČLANAK 3"
        Me.lbl_txt_headline_03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_08
        '
        Me.lbl_txt_headline_08.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_08.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_08.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_08.Location = New System.Drawing.Point(195, 168)
        Me.lbl_txt_headline_08.Name = "lbl_txt_headline_08"
        Me.lbl_txt_headline_08.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_08.TabIndex = 14
        Me.lbl_txt_headline_08.Text = "ČLANAK 8"
        Me.lbl_txt_headline_08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_05
        '
        Me.lbl_txt_headline_05.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_05.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_05.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_05.Location = New System.Drawing.Point(3, 478)
        Me.lbl_txt_headline_05.Name = "lbl_txt_headline_05"
        Me.lbl_txt_headline_05.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_05.TabIndex = 8
        Me.lbl_txt_headline_05.Text = "ČLANAK 5"
        Me.lbl_txt_headline_05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_07
        '
        Me.lbl_txt_headline_07.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_07.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_07.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_07.Location = New System.Drawing.Point(195, 2)
        Me.lbl_txt_headline_07.Name = "lbl_txt_headline_07"
        Me.lbl_txt_headline_07.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_07.TabIndex = 12
        Me.lbl_txt_headline_07.Text = "ČLANAK 7"
        Me.lbl_txt_headline_07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_headline_01
        '
        Me.lbl_txt_headline_01.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_headline_01.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_headline_01.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_headline_01.Location = New System.Drawing.Point(3, 2)
        Me.lbl_txt_headline_01.Name = "lbl_txt_headline_01"
        Me.lbl_txt_headline_01.Size = New System.Drawing.Size(190, 16)
        Me.lbl_txt_headline_01.TabIndex = 0
        Me.lbl_txt_headline_01.Text = "ČLANAK 1"
        Me.lbl_txt_headline_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_txt_text_15
        '
        Me.lbl_txt_text_15.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_15.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_15.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_15.Location = New System.Drawing.Point(387, 541)
        Me.lbl_txt_text_15.Name = "lbl_txt_text_15"
        Me.lbl_txt_text_15.Size = New System.Drawing.Size(190, 48)
        Me.lbl_txt_text_15.TabIndex = 29
        Me.lbl_txt_text_15.Text = "Prilikom pokretanja Blue POS programa Korsnik je dužan prihvatiti Uvjete korištenj" &
    "a te se smatra da Korisnik prihvaća sva prava i obveze opisane u ovom ugovoru."
        '
        'lbl_txt_text_18
        '
        Me.lbl_txt_text_18.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_18.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_18.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_18.Location = New System.Drawing.Point(579, 185)
        Me.lbl_txt_text_18.Name = "lbl_txt_text_18"
        Me.lbl_txt_text_18.Size = New System.Drawing.Size(190, 126)
        Me.lbl_txt_text_18.TabIndex = 35
        Me.lbl_txt_text_18.Text = resources.GetString("lbl_txt_text_18.Text")
        '
        'lbl_txt_text_19
        '
        Me.lbl_txt_text_19.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_19.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_19.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_19.Location = New System.Drawing.Point(579, 329)
        Me.lbl_txt_text_19.Name = "lbl_txt_text_19"
        Me.lbl_txt_text_19.Size = New System.Drawing.Size(190, 170)
        Me.lbl_txt_text_19.TabIndex = 37
        Me.lbl_txt_text_19.Text = resources.GetString("lbl_txt_text_19.Text")
        '
        'lbl_txt_text_20
        '
        Me.lbl_txt_text_20.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_20.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_20.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_20.Location = New System.Drawing.Point(579, 517)
        Me.lbl_txt_text_20.Name = "lbl_txt_text_20"
        Me.lbl_txt_text_20.Size = New System.Drawing.Size(190, 92)
        Me.lbl_txt_text_20.TabIndex = 39
        Me.lbl_txt_text_20.Text = resources.GetString("lbl_txt_text_20.Text")
        '
        'lbl_txt_text_11
        '
        Me.lbl_txt_text_11.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_11.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_11.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_11.Location = New System.Drawing.Point(387, 131)
        Me.lbl_txt_text_11.Name = "lbl_txt_text_11"
        Me.lbl_txt_text_11.Size = New System.Drawing.Size(190, 92)
        Me.lbl_txt_text_11.TabIndex = 21
        Me.lbl_txt_text_11.Text = resources.GetString("lbl_txt_text_11.Text")
        '
        'lbl_txt_text_13
        '
        Me.lbl_txt_text_13.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_13.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_13.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_13.Location = New System.Drawing.Point(387, 351)
        Me.lbl_txt_text_13.Name = "lbl_txt_text_13"
        Me.lbl_txt_text_13.Size = New System.Drawing.Size(190, 94)
        Me.lbl_txt_text_13.TabIndex = 25
        Me.lbl_txt_text_13.Text = resources.GetString("lbl_txt_text_13.Text")
        '
        'lbl_txt_text_14
        '
        Me.lbl_txt_text_14.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_14.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_14.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_14.Location = New System.Drawing.Point(387, 463)
        Me.lbl_txt_text_14.Name = "lbl_txt_text_14"
        Me.lbl_txt_text_14.Size = New System.Drawing.Size(190, 60)
        Me.lbl_txt_text_14.TabIndex = 27
        Me.lbl_txt_text_14.Text = "U slučaju prekida ugovora, Izvođač nije dužan otklanjati greške ili na neki drugi " &
    "način obavljati usluge za Naručitelja i ne odgovara za nastalu štetu koju bi Nar" &
    "učitelj mogao pretrpjeti u radu."
        '
        'lbl_txt_text_16
        '
        Me.lbl_txt_text_16.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_16.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_16.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_16.Location = New System.Drawing.Point(387, 607)
        Me.lbl_txt_text_16.Name = "lbl_txt_text_16"
        Me.lbl_txt_text_16.Size = New System.Drawing.Size(190, 72)
        Me.lbl_txt_text_16.TabIndex = 31
        Me.lbl_txt_text_16.Text = resources.GetString("lbl_txt_text_16.Text")
        '
        'lbl_txt_text_17
        '
        Me.lbl_txt_text_17.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_17.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_17.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_17.Location = New System.Drawing.Point(579, 19)
        Me.lbl_txt_text_17.Name = "lbl_txt_text_17"
        Me.lbl_txt_text_17.Size = New System.Drawing.Size(190, 148)
        Me.lbl_txt_text_17.TabIndex = 33
        Me.lbl_txt_text_17.Text = resources.GetString("lbl_txt_text_17.Text")
        '
        'lbl_txt_text_02
        '
        Me.lbl_txt_text_02.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_02.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_02.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_02.Location = New System.Drawing.Point(3, 119)
        Me.lbl_txt_text_02.Name = "lbl_txt_text_02"
        Me.lbl_txt_text_02.Size = New System.Drawing.Size(190, 104)
        Me.lbl_txt_text_02.TabIndex = 3
        Me.lbl_txt_text_02.Text = resources.GetString("lbl_txt_text_02.Text")
        '
        'lbl_txt_text_03
        '
        Me.lbl_txt_text_03.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_03.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_03.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_03.Location = New System.Drawing.Point(3, 241)
        Me.lbl_txt_text_03.Name = "lbl_txt_text_03"
        Me.lbl_txt_text_03.Size = New System.Drawing.Size(190, 114)
        Me.lbl_txt_text_03.TabIndex = 5
        Me.lbl_txt_text_03.Text = resources.GetString("lbl_txt_text_03.Text")
        '
        'lbl_txt_text_04
        '
        Me.lbl_txt_text_04.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_04.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_04.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_04.Location = New System.Drawing.Point(3, 373)
        Me.lbl_txt_text_04.Name = "lbl_txt_text_04"
        Me.lbl_txt_text_04.Size = New System.Drawing.Size(190, 104)
        Me.lbl_txt_text_04.TabIndex = 7
        Me.lbl_txt_text_04.Text = resources.GetString("lbl_txt_text_04.Text")
        '
        'lbl_txt_text_05
        '
        Me.lbl_txt_text_05.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_05.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_05.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_05.Location = New System.Drawing.Point(3, 495)
        Me.lbl_txt_text_05.Name = "lbl_txt_text_05"
        Me.lbl_txt_text_05.Size = New System.Drawing.Size(190, 70)
        Me.lbl_txt_text_05.TabIndex = 9
        Me.lbl_txt_text_05.Text = resources.GetString("lbl_txt_text_05.Text")
        '
        'lbl_txt_text_06
        '
        Me.lbl_txt_text_06.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_06.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_06.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_06.Location = New System.Drawing.Point(3, 583)
        Me.lbl_txt_text_06.Name = "lbl_txt_text_06"
        Me.lbl_txt_text_06.Size = New System.Drawing.Size(190, 92)
        Me.lbl_txt_text_06.TabIndex = 11
        Me.lbl_txt_text_06.Text = resources.GetString("lbl_txt_text_06.Text")
        '
        'lbl_txt_text_09
        '
        Me.lbl_txt_text_09.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_09.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_09.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_09.Location = New System.Drawing.Point(195, 473)
        Me.lbl_txt_text_09.Name = "lbl_txt_text_09"
        Me.lbl_txt_text_09.Size = New System.Drawing.Size(190, 192)
        Me.lbl_txt_text_09.TabIndex = 17
        Me.lbl_txt_text_09.Text = resources.GetString("lbl_txt_text_09.Text")
        '
        'lbl_txt_text_12
        '
        Me.lbl_txt_text_12.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_12.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_12.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_12.Location = New System.Drawing.Point(387, 241)
        Me.lbl_txt_text_12.Name = "lbl_txt_text_12"
        Me.lbl_txt_text_12.Size = New System.Drawing.Size(190, 92)
        Me.lbl_txt_text_12.TabIndex = 23
        Me.lbl_txt_text_12.Text = resources.GetString("lbl_txt_text_12.Text")
        '
        'lbl_txt_text_10
        '
        Me.lbl_txt_text_10.BackColor = System.Drawing.Color.Black
        Me.lbl_txt_text_10.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_txt_text_10.ForeColor = System.Drawing.Color.White
        Me.lbl_txt_text_10.Location = New System.Drawing.Point(387, 19)
        Me.lbl_txt_text_10.Name = "lbl_txt_text_10"
        Me.lbl_txt_text_10.Size = New System.Drawing.Size(190, 94)
        Me.lbl_txt_text_10.TabIndex = 19
        Me.lbl_txt_text_10.Text = resources.GetString("lbl_txt_text_10.Text")
        '
        'My_FlowLayoutPanel
        '
        Me.My_FlowLayoutPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.My_FlowLayoutPanel.AutoScroll = True
        Me.My_FlowLayoutPanel.BackColor = System.Drawing.Color.Gray
        Me.My_FlowLayoutPanel.Controls.Add(Me.panel_text)
        Me.My_FlowLayoutPanel.Location = New System.Drawing.Point(2, 192)
        Me.My_FlowLayoutPanel.Name = "My_FlowLayoutPanel"
        Me.My_FlowLayoutPanel.Size = New System.Drawing.Size(813, 589)
        Me.My_FlowLayoutPanel.TabIndex = 6
        '
        'panel_bottom
        '
        Me.panel_bottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_bottom.Controls.Add(Me.UltraButton_Cancel_2)
        Me.panel_bottom.Controls.Add(Me.UltraButton_OK)
        Me.panel_bottom.Controls.Add(Me.UltraButton_Cancel)
        Me.panel_bottom.Controls.Add(Me.lbl_F_options)
        Me.panel_bottom.Location = New System.Drawing.Point(0, 787)
        Me.panel_bottom.Name = "panel_bottom"
        Me.panel_bottom.Size = New System.Drawing.Size(884, 86)
        Me.panel_bottom.TabIndex = 8
        '
        'UltraButton_Cancel_2
        '
        Me.UltraButton_Cancel_2.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel_2.Appearance = Appearance7
        Me.UltraButton_Cancel_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel_2.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel_2.Location = New System.Drawing.Point(145, 7)
        Me.UltraButton_Cancel_2.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel_2.Name = "UltraButton_Cancel_2"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel_2.PressedAppearance = Appearance8
        Me.UltraButton_Cancel_2.Size = New System.Drawing.Size(231, 72)
        Me.UltraButton_Cancel_2.TabIndex = 1
        Me.UltraButton_Cancel_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(386, 7)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(249, 72)
        Me.UltraButton_OK.TabIndex = 2
        Me.UltraButton_OK.Text = "x Prihvacam uvjete korištenja"
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance5
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(645, 7)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance6
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(231, 72)
        Me.UltraButton_Cancel.TabIndex = 3
        Me.UltraButton_Cancel.Text = "x Ne prihvacam uvjete korištenja"
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options
        '
        Me.lbl_F_options.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(0, 60)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(883, 26)
        Me.lbl_F_options.TabIndex = 0
        Me.lbl_F_options.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description_1
        '
        Me.lbl_description_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description_1.ForeColor = System.Drawing.Color.White
        Me.lbl_description_1.Location = New System.Drawing.Point(132, 67)
        Me.lbl_description_1.Name = "lbl_description_1"
        Me.lbl_description_1.Size = New System.Drawing.Size(750, 36)
        Me.lbl_description_1.TabIndex = 2
        Me.lbl_description_1.Text = resources.GetString("lbl_description_1.Text")
        Me.lbl_description_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(819, 192)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(63, 589)
        Me.Panel_Buttons_UpDown.TabIndex = 7
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance11
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance12
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(55, 90)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ForeColor = System.Drawing.Color.Gray
        Appearance2.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance2
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 102)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance3
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(55, 90)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.Gray
        Appearance4.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance4
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 298)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance1
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(55, 90)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance13
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 200)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance14
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(55, 90)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'picbox_image
        '
        Me.picbox_image.Image = CType(resources.GetObject("picbox_image.Image"), System.Drawing.Image)
        Me.picbox_image.Location = New System.Drawing.Point(3, 2)
        Me.picbox_image.Name = "picbox_image"
        Me.picbox_image.Size = New System.Drawing.Size(128, 184)
        Me.picbox_image.TabIndex = 13
        Me.picbox_image.TabStop = False
        '
        'lbl_headline_2
        '
        Me.lbl_headline_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_headline_2.Location = New System.Drawing.Point(132, 38)
        Me.lbl_headline_2.Name = "lbl_headline_2"
        Me.lbl_headline_2.Size = New System.Drawing.Size(750, 28)
        Me.lbl_headline_2.TabIndex = 1
        Me.lbl_headline_2.Text = "x VAŽNO - PROČITATI PAŽLJIVO PRIJE KORIŠTENJA BLUE POS PROGRAMA"
        Me.lbl_headline_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description_3
        '
        Me.lbl_description_3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description_3.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description_3.Location = New System.Drawing.Point(132, 121)
        Me.lbl_description_3.Name = "lbl_description_3"
        Me.lbl_description_3.Size = New System.Drawing.Size(750, 18)
        Me.lbl_description_3.TabIndex = 4
        Me.lbl_description_3.Text = "x Sve mogućnosti koje program pruža u potpunosti su u skladu sa poreznim zakonima" &
    " Republike Hrvatske."
        Me.lbl_description_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description_4
        '
        Me.lbl_description_4.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description_4.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description_4.Location = New System.Drawing.Point(132, 140)
        Me.lbl_description_4.Name = "lbl_description_4"
        Me.lbl_description_4.Size = New System.Drawing.Size(750, 46)
        Me.lbl_description_4.TabIndex = 5
        Me.lbl_description_4.Text = "x Klikom na PRIHVAĆAM UVJETE KORIŠTENJA korisnik se slaže sa uvjetima korištenja " &
    "Blue POS programa."
        Me.lbl_description_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description_2
        '
        Me.lbl_description_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description_2.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description_2.Location = New System.Drawing.Point(132, 104)
        Me.lbl_description_2.Name = "lbl_description_2"
        Me.lbl_description_2.Size = New System.Drawing.Size(750, 16)
        Me.lbl_description_2.TabIndex = 3
        Me.lbl_description_2.Text = "x Blue POS program za fiskalizaciju koristi se na način koji je opisan odredbama u" &
    "govora o licenci korištenja s krajnjim korisnikom."
        Me.lbl_description_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer_Scrool
        '
        Me.Timer_Scrool.Interval = 700
        '
        'frm_Service_Info_UVJETI_KORISTENJA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(885, 874)
        Me.Controls.Add(Me.lbl_description_4)
        Me.Controls.Add(Me.lbl_description_3)
        Me.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.Controls.Add(Me.lbl_description_1)
        Me.Controls.Add(Me.lbl_description_2)
        Me.Controls.Add(Me.panel_bottom)
        Me.Controls.Add(Me.lbl_headline_2)
        Me.Controls.Add(Me.lbl_headline_1)
        Me.Controls.Add(Me.My_FlowLayoutPanel)
        Me.Controls.Add(Me.picbox_image)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Info_UVJETI_KORISTENJA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BLUE POS - UGOVOR ZA KRAJNJEG KORISNIKA (EULA)"
        Me.panel_text.ResumeLayout(False)
        Me.My_FlowLayoutPanel.ResumeLayout(False)
        Me.panel_bottom.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.picbox_image, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_headline_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_01 As System.Windows.Forms.Label
    Friend WithEvents panel_text As System.Windows.Forms.Panel
    Friend WithEvents lbl_txt_text_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_03 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_04 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_05 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_06 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_09 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_12 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_13 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_14 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_17 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_15 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_18 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_19 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_20 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_16 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_03 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_08 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_05 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_07 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_07 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_08 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_09 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_04 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_06 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_20 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_19 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_18 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_17 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_text_21 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_16 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_12 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_13 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_15 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_14 As System.Windows.Forms.Label
    Friend WithEvents lbl_txt_headline_21 As System.Windows.Forms.Label
    Friend WithEvents My_FlowLayoutPanel As System.Windows.Forms.Panel
    Friend WithEvents panel_bottom As System.Windows.Forms.Panel
    Friend WithEvents lbl_description_1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
    Friend WithEvents picbox_image As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_description_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_description_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_description_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_headline_2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Timer_Scrool As System.Windows.Forms.Timer
End Class
