<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Konverzija_OTVARANJE_GODINE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Konverzija_OTVARANJE_GODINE))
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.picbox_main = New System.Windows.Forms.PictureBox()
        Me.lbl_description_3 = New System.Windows.Forms.Label()
        Me.lbl_btn_desc_4 = New System.Windows.Forms.Label()
        Me.lbl_btn_desc_3 = New System.Windows.Forms.Label()
        Me.lbl_btn_desc_2 = New System.Windows.Forms.Label()
        Me.lbl_btn_desc_1 = New System.Windows.Forms.Label()
        Me.lbl_description_2 = New System.Windows.Forms.Label()
        Me.lbl_description_4 = New System.Windows.Forms.Label()
        Me.lbl_description_1 = New System.Windows.Forms.Label()
        Me.lbl_headline_2 = New System.Windows.Forms.Label()
        Me.lbl_headline_1 = New System.Windows.Forms.Label()
        Me.btn_Option_BEZ_ZAOKRUZIVANJA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_EXIT = New Infragistics.Win.Misc.UltraButton()
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picbox_main
        '
        Me.picbox_main.Image = CType(resources.GetObject("picbox_main.Image"), System.Drawing.Image)
        Me.picbox_main.Location = New System.Drawing.Point(662, 5)
        Me.picbox_main.Name = "picbox_main"
        Me.picbox_main.Size = New System.Drawing.Size(256, 256)
        Me.picbox_main.TabIndex = 31
        Me.picbox_main.TabStop = False
        '
        'lbl_description_3
        '
        Me.lbl_description_3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description_3.ForeColor = System.Drawing.Color.Silver
        Me.lbl_description_3.Location = New System.Drawing.Point(4, 172)
        Me.lbl_description_3.Name = "lbl_description_3"
        Me.lbl_description_3.Size = New System.Drawing.Size(655, 43)
        Me.lbl_description_3.TabIndex = 20
        Me.lbl_description_3.Text = "NAPOMENA! NAKON KONVERZIJE, KORISNIK MOŽE OTVORITI LISTU ARTIKALA TE MANUALNO IZ" & _
    "MJENITI CIJENU SPECIFIČNOG ARTIKLA SUKLADNO VAŽEĆEM CJENIKU."
        Me.lbl_description_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_btn_desc_4
        '
        Me.lbl_btn_desc_4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_btn_desc_4.ForeColor = System.Drawing.Color.White
        Me.lbl_btn_desc_4.Location = New System.Drawing.Point(551, 475)
        Me.lbl_btn_desc_4.Name = "lbl_btn_desc_4"
        Me.lbl_btn_desc_4.Size = New System.Drawing.Size(367, 64)
        Me.lbl_btn_desc_4.TabIndex = 29
        Me.lbl_btn_desc_4.Text = "Opcija konverzije cijena u EURO sa zaokruživanjem na cijeli broj u Eurima. Primje" & _
    "ri konvezije su 1.00, 2.00, 3.00, 4.00, 5.00 itd."
        Me.lbl_btn_desc_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_btn_desc_3
        '
        Me.lbl_btn_desc_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_btn_desc_3.ForeColor = System.Drawing.Color.White
        Me.lbl_btn_desc_3.Location = New System.Drawing.Point(551, 405)
        Me.lbl_btn_desc_3.Name = "lbl_btn_desc_3"
        Me.lbl_btn_desc_3.Size = New System.Drawing.Size(367, 64)
        Me.lbl_btn_desc_3.TabIndex = 27
        Me.lbl_btn_desc_3.Text = "Opcija konverzije cijena u EURO sa zaokruživanjem pedesetice. Primjeri konvezije " & _
    "su 0.50, 1.00, 1.50, 2.00, 2.50 itd."
        Me.lbl_btn_desc_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_btn_desc_2
        '
        Me.lbl_btn_desc_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_btn_desc_2.ForeColor = System.Drawing.Color.White
        Me.lbl_btn_desc_2.Location = New System.Drawing.Point(551, 335)
        Me.lbl_btn_desc_2.Name = "lbl_btn_desc_2"
        Me.lbl_btn_desc_2.Size = New System.Drawing.Size(367, 64)
        Me.lbl_btn_desc_2.TabIndex = 25
        Me.lbl_btn_desc_2.Text = "Opcija konverzije cijena u EURO sa zaokruživanjem desetice. Primjeri konvezije su" & _
    " 1.40, 1.50, 1.60, 1.70, 1.80, itd."
        Me.lbl_btn_desc_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_btn_desc_1
        '
        Me.lbl_btn_desc_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_btn_desc_1.ForeColor = System.Drawing.Color.White
        Me.lbl_btn_desc_1.Location = New System.Drawing.Point(551, 265)
        Me.lbl_btn_desc_1.Name = "lbl_btn_desc_1"
        Me.lbl_btn_desc_1.Size = New System.Drawing.Size(367, 64)
        Me.lbl_btn_desc_1.TabIndex = 23
        Me.lbl_btn_desc_1.Text = "Opcija konverzije cijena u EURO po fiksom tečaju bez zaokruživanja cijena."
        Me.lbl_btn_desc_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_description_2
        '
        Me.lbl_description_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description_2.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description_2.Location = New System.Drawing.Point(4, 147)
        Me.lbl_description_2.Name = "lbl_description_2"
        Me.lbl_description_2.Size = New System.Drawing.Size(655, 24)
        Me.lbl_description_2.TabIndex = 19
        Me.lbl_description_2.Text = "Isto tako izvršit će se konverzija nabavnih i prodajnih cijena početnog stanja te" & _
    " početne primke u 2023 godini."
        Me.lbl_description_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description_4
        '
        Me.lbl_description_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description_4.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description_4.Location = New System.Drawing.Point(4, 106)
        Me.lbl_description_4.Name = "lbl_description_4"
        Me.lbl_description_4.Size = New System.Drawing.Size(655, 40)
        Me.lbl_description_4.TabIndex = 18
        Me.lbl_description_4.Text = "Blue POS će na dan uvođenja eura automatski provesti konverziju cijena svih artik" & _
    "ala u cjeniku po fiksnom tečaju konverzije koji iznosi 1 euro = 7,53450 kuna."
        Me.lbl_description_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description_1
        '
        Me.lbl_description_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description_1.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_description_1.Location = New System.Drawing.Point(4, 216)
        Me.lbl_description_1.Name = "lbl_description_1"
        Me.lbl_description_1.Size = New System.Drawing.Size(655, 44)
        Me.lbl_description_1.TabIndex = 21
        Me.lbl_description_1.Text = "Blue POS pruža nekoliko mogućnosti zaokruživanja cijena prilikom konverzije. Paže" & _
    "ljivo pročitajte ponuđene opcije te odaberite onu konverziju koja je najbolja za" & _
    " vaše buduće poslovanje."
        Me.lbl_description_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline_2
        '
        Me.lbl_headline_2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_headline_2.Location = New System.Drawing.Point(4, 77)
        Me.lbl_headline_2.Name = "lbl_headline_2"
        Me.lbl_headline_2.Size = New System.Drawing.Size(655, 28)
        Me.lbl_headline_2.TabIndex = 17
        Me.lbl_headline_2.Text = "Od 1. Siječnja 2023 godine euro postaje službena valuta u Republici Hrvatskoj!"
        Me.lbl_headline_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline_1
        '
        Me.lbl_headline_1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline_1.ForeColor = System.Drawing.Color.Red
        Me.lbl_headline_1.Location = New System.Drawing.Point(4, 6)
        Me.lbl_headline_1.Name = "lbl_headline_1"
        Me.lbl_headline_1.Size = New System.Drawing.Size(655, 70)
        Me.lbl_headline_1.TabIndex = 16
        Me.lbl_headline_1.Text = "PROČITATI PAŽLJIVO PRIJE ODABIRA JEDNE OD PONUĐENIH OPCIJA KONVERZIJE CIJENA!"
        Me.lbl_headline_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Option_BEZ_ZAOKRUZIVANJA
        '
        Me.btn_Option_BEZ_ZAOKRUZIVANJA.AcceptsFocus = False
        Me.btn_Option_BEZ_ZAOKRUZIVANJA.AccessibleDescription = ""
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance87.Image = CType(resources.GetObject("Appearance87.Image"), Object)
        Me.btn_Option_BEZ_ZAOKRUZIVANJA.Appearance = Appearance87
        Me.btn_Option_BEZ_ZAOKRUZIVANJA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_BEZ_ZAOKRUZIVANJA.Location = New System.Drawing.Point(13, 265)
        Me.btn_Option_BEZ_ZAOKRUZIVANJA.Name = "btn_Option_BEZ_ZAOKRUZIVANJA"
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_BEZ_ZAOKRUZIVANJA.PressedAppearance = Appearance88
        Me.btn_Option_BEZ_ZAOKRUZIVANJA.Size = New System.Drawing.Size(532, 64)
        Me.btn_Option_BEZ_ZAOKRUZIVANJA.TabIndex = 22
        Me.btn_Option_BEZ_ZAOKRUZIVANJA.Text = "Bez zaokruživanja cijene"
        Me.btn_Option_BEZ_ZAOKRUZIVANJA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_ZAOKRUZIVAJE_DESETICE
        '
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE.AcceptsFocus = False
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE.AccessibleDescription = ""
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance89.Image = CType(resources.GetObject("Appearance89.Image"), Object)
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE.Appearance = Appearance89
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE.Location = New System.Drawing.Point(13, 335)
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE.Name = "btn_Option_ZAOKRUZIVAJE_DESETICE"
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE.PressedAppearance = Appearance90
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE.Size = New System.Drawing.Size(532, 64)
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE.TabIndex = 24
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE.Text = "Zaokruživanje na desetice"
        Me.btn_Option_ZAOKRUZIVAJE_DESETICE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_ZAOKRUZIVAJE_PEDESETICE
        '
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.AcceptsFocus = False
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.AccessibleDescription = ""
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance91.Image = CType(resources.GetObject("Appearance91.Image"), Object)
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.Appearance = Appearance91
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.Location = New System.Drawing.Point(13, 405)
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.Name = "btn_Option_ZAOKRUZIVAJE_PEDESETICE"
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.PressedAppearance = Appearance92
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.Size = New System.Drawing.Size(532, 64)
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.TabIndex = 26
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.Text = "Zaokruživanje na pedesetice"
        Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ
        '
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.AcceptsFocus = False
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.AccessibleDescription = ""
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance93.Image = CType(resources.GetObject("Appearance93.Image"), Object)
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.Appearance = Appearance93
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.Location = New System.Drawing.Point(13, 475)
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.Name = "btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ"
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.PressedAppearance = Appearance94
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.Size = New System.Drawing.Size(532, 64)
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.TabIndex = 28
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.Text = "Zaokruživanje na cijeli broj"
        Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_EXIT
        '
        Me.btn_Option_EXIT.AcceptsFocus = False
        Appearance1.BackColor = System.Drawing.Color.SteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.Black
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_Option_EXIT.Appearance = Appearance1
        Me.btn_Option_EXIT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_Option_EXIT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_EXIT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_EXIT.Location = New System.Drawing.Point(13, 545)
        Me.btn_Option_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Option_EXIT.Name = "btn_Option_EXIT"
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_Option_EXIT.PressedAppearance = Appearance2
        Me.btn_Option_EXIT.Size = New System.Drawing.Size(532, 64)
        Me.btn_Option_EXIT.TabIndex = 30
        Me.btn_Option_EXIT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Frm_Konverzija_OTVARANJE_GODINE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(924, 619)
        Me.Controls.Add(Me.picbox_main)
        Me.Controls.Add(Me.lbl_description_3)
        Me.Controls.Add(Me.lbl_btn_desc_4)
        Me.Controls.Add(Me.lbl_btn_desc_3)
        Me.Controls.Add(Me.lbl_btn_desc_2)
        Me.Controls.Add(Me.lbl_btn_desc_1)
        Me.Controls.Add(Me.lbl_description_2)
        Me.Controls.Add(Me.lbl_description_4)
        Me.Controls.Add(Me.lbl_description_1)
        Me.Controls.Add(Me.lbl_headline_2)
        Me.Controls.Add(Me.lbl_headline_1)
        Me.Controls.Add(Me.btn_Option_BEZ_ZAOKRUZIVANJA)
        Me.Controls.Add(Me.btn_Option_ZAOKRUZIVAJE_DESETICE)
        Me.Controls.Add(Me.btn_Option_ZAOKRUZIVAJE_PEDESETICE)
        Me.Controls.Add(Me.btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ)
        Me.Controls.Add(Me.btn_Option_EXIT)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Konverzija_OTVARANJE_GODINE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Konverzija_OTVARANJE_GODINE"
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picbox_main As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_description_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_btn_desc_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_btn_desc_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_btn_desc_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_btn_desc_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_description_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_description_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_description_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_headline_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_headline_1 As System.Windows.Forms.Label
    Friend WithEvents btn_Option_BEZ_ZAOKRUZIVANJA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_ZAOKRUZIVAJE_DESETICE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_ZAOKRUZIVAJE_PEDESETICE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_ZAOKRUZIVAJE_CIJELI_BROJ As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_EXIT As Infragistics.Win.Misc.UltraButton
End Class
