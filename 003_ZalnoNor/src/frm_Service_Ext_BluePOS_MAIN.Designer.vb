<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Ext_BluePOS_MAIN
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Ext_BluePOS_MAIN))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Export_XML_Artikli = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Export_XML_Racuni = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_dorlavio1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_dorlavio2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_title = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraPanel_Centered = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraButton_Export_Talravel_PRIMKE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Export_Talravel_PROMETI = New Infragistics.Win.Misc.UltraButton()
        Me.picbox_external_db = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraPanel_background = New Infragistics.Win.Misc.UltraPanel()
        Me.lbl_company_name = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_object_name = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_object_type = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_description = New Infragistics.Win.Misc.UltraLabel()
        Me.picbox_logo = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraButton_Export_Talravel_TRANS_RACUNI = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanel_Centered.ClientArea.SuspendLayout()
        Me.UltraPanel_Centered.SuspendLayout()
        Me.UltraPanel_background.ClientArea.SuspendLayout()
        Me.UltraPanel_background.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraButton_Export_XML_Artikli
        '
        Me.UltraButton_Export_XML_Artikli.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.UltraButton_Export_XML_Artikli.Appearance = Appearance5
        Me.UltraButton_Export_XML_Artikli.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Export_XML_Artikli.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Export_XML_Artikli.Location = New System.Drawing.Point(620, 12)
        Me.UltraButton_Export_XML_Artikli.Name = "UltraButton_Export_XML_Artikli"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Export_XML_Artikli.PressedAppearance = Appearance4
        Me.UltraButton_Export_XML_Artikli.ShowOutline = False
        Me.UltraButton_Export_XML_Artikli.Size = New System.Drawing.Size(228, 86)
        Me.UltraButton_Export_XML_Artikli.TabIndex = 0
        Me.UltraButton_Export_XML_Artikli.Text = "x IZVOZ ARTIKALA U XML DATOTEKU"
        Me.UltraButton_Export_XML_Artikli.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.UltraButton_Cancel.Appearance = Appearance8
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(620, 342)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance7
        Me.UltraButton_Cancel.ShowOutline = False
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(228, 86)
        Me.UltraButton_Cancel.TabIndex = 6
        Me.UltraButton_Cancel.Text = "x IZLAZ"
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Export_XML_Racuni
        '
        Me.UltraButton_Export_XML_Racuni.AcceptsFocus = False
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance40.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.UltraButton_Export_XML_Racuni.Appearance = Appearance40
        Me.UltraButton_Export_XML_Racuni.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Export_XML_Racuni.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Export_XML_Racuni.Location = New System.Drawing.Point(620, 104)
        Me.UltraButton_Export_XML_Racuni.Name = "UltraButton_Export_XML_Racuni"
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Export_XML_Racuni.PressedAppearance = Appearance37
        Me.UltraButton_Export_XML_Racuni.ShowOutline = False
        Me.UltraButton_Export_XML_Racuni.Size = New System.Drawing.Size(228, 86)
        Me.UltraButton_Export_XML_Racuni.TabIndex = 1
        Me.UltraButton_Export_XML_Racuni.Text = "x IZVOZ RACUNA U XML DATOTEKU"
        Me.UltraButton_Export_XML_Racuni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_dorlavio1
        '
        Me.lbl_dorlavio1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(125, Byte), Integer))
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Appearance39.TextVAlignAsString = "Middle"
        Me.lbl_dorlavio1.Appearance = Appearance39
        Me.lbl_dorlavio1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_dorlavio1.Location = New System.Drawing.Point(709, 633)
        Me.lbl_dorlavio1.Name = "lbl_dorlavio1"
        Me.lbl_dorlavio1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_dorlavio1.Size = New System.Drawing.Size(108, 40)
        Me.lbl_dorlavio1.TabIndex = 11
        Me.lbl_dorlavio1.Text = "x Softverska tvrtka d.o.o."
        '
        'lbl_dorlavio2
        '
        Me.lbl_dorlavio2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Appearance36.TextVAlignAsString = "Middle"
        Me.lbl_dorlavio2.Appearance = Appearance36
        Me.lbl_dorlavio2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_dorlavio2.Location = New System.Drawing.Point(818, 633)
        Me.lbl_dorlavio2.Name = "lbl_dorlavio2"
        Me.lbl_dorlavio2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_dorlavio2.Size = New System.Drawing.Size(120, 39)
        Me.lbl_dorlavio2.TabIndex = 12
        Me.lbl_dorlavio2.Text = "x www.company.example"
        '
        'lbl_title
        '
        Me.lbl_title.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.TextHAlignAsString = "Center"
        Appearance34.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Appearance34.TextVAlignAsString = "Middle"
        Me.lbl_title.Appearance = Appearance34
        Me.lbl_title.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_title.Location = New System.Drawing.Point(31, 108)
        Me.lbl_title.Name = "lbl_title"
        Me.lbl_title.Size = New System.Drawing.Size(878, 47)
        Me.lbl_title.TabIndex = 1
        Me.lbl_title.Text = "x IZVOZ BLUE POS PODATAKA"
        '
        'UltraPanel_Centered
        '
        Appearance35.BackColor = System.Drawing.Color.SteelBlue
        Me.UltraPanel_Centered.Appearance = Appearance35
        '
        'UltraPanel_Centered.ClientArea
        '
        Me.UltraPanel_Centered.ClientArea.Controls.Add(Me.UltraButton_Export_Talravel_TRANS_RACUNI)
        Me.UltraPanel_Centered.ClientArea.Controls.Add(Me.UltraButton_Export_Talravel_PRIMKE)
        Me.UltraPanel_Centered.ClientArea.Controls.Add(Me.UltraButton_Export_Talravel_PROMETI)
        Me.UltraPanel_Centered.ClientArea.Controls.Add(Me.picbox_external_db)
        Me.UltraPanel_Centered.ClientArea.Controls.Add(Me.UltraButton_Export_XML_Artikli)
        Me.UltraPanel_Centered.ClientArea.Controls.Add(Me.UltraButton_Export_XML_Racuni)
        Me.UltraPanel_Centered.ClientArea.Controls.Add(Me.UltraButton_Cancel)
        Me.UltraPanel_Centered.Location = New System.Drawing.Point(41, 194)
        Me.UltraPanel_Centered.Name = "UltraPanel_Centered"
        Me.UltraPanel_Centered.Size = New System.Drawing.Size(860, 431)
        Me.UltraPanel_Centered.TabIndex = 6
        '
        'UltraButton_Export_Talravel_PRIMKE
        '
        Me.UltraButton_Export_Talravel_PRIMKE.AcceptsFocus = False
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.UltraButton_Export_Talravel_PRIMKE.Appearance = Appearance33
        Me.UltraButton_Export_Talravel_PRIMKE.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Export_Talravel_PRIMKE.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Export_Talravel_PRIMKE.Location = New System.Drawing.Point(8, 196)
        Me.UltraButton_Export_Talravel_PRIMKE.Name = "UltraButton_Export_Talravel_PRIMKE"
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Export_Talravel_PRIMKE.PressedAppearance = Appearance38
        Me.UltraButton_Export_Talravel_PRIMKE.ShowOutline = False
        Me.UltraButton_Export_Talravel_PRIMKE.Size = New System.Drawing.Size(228, 86)
        Me.UltraButton_Export_Talravel_PRIMKE.TabIndex = 9
        Me.UltraButton_Export_Talravel_PRIMKE.Text = "x PRIMKE"
        Me.UltraButton_Export_Talravel_PRIMKE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Export_Talravel_PROMETI
        '
        Me.UltraButton_Export_Talravel_PROMETI.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.UltraButton_Export_Talravel_PROMETI.Appearance = Appearance6
        Me.UltraButton_Export_Talravel_PROMETI.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Export_Talravel_PROMETI.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Export_Talravel_PROMETI.Location = New System.Drawing.Point(8, 12)
        Me.UltraButton_Export_Talravel_PROMETI.Name = "UltraButton_Export_Talravel_PROMETI"
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Export_Talravel_PROMETI.PressedAppearance = Appearance31
        Me.UltraButton_Export_Talravel_PROMETI.ShowOutline = False
        Me.UltraButton_Export_Talravel_PROMETI.Size = New System.Drawing.Size(228, 86)
        Me.UltraButton_Export_Talravel_PROMETI.TabIndex = 8
        Me.UltraButton_Export_Talravel_PROMETI.Text = "x TALRAVEL DNEVNI PROMETI"
        Me.UltraButton_Export_Talravel_PROMETI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'picbox_external_db
        '
        Me.picbox_external_db.BorderShadowColor = System.Drawing.Color.Empty
        Me.picbox_external_db.Image = CType(resources.GetObject("picbox_external_db.Image"), Object)
        Me.picbox_external_db.Location = New System.Drawing.Point(303, 32)
        Me.picbox_external_db.Name = "picbox_external_db"
        Me.picbox_external_db.Size = New System.Drawing.Size(270, 360)
        Me.picbox_external_db.TabIndex = 7
        '
        'UltraPanel_background
        '
        Appearance32.BackColor = System.Drawing.Color.SlateGray
        Me.UltraPanel_background.Appearance = Appearance32
        '
        'UltraPanel_background.ClientArea
        '
        Me.UltraPanel_background.ClientArea.Controls.Add(Me.lbl_company_name)
        Me.UltraPanel_background.ClientArea.Controls.Add(Me.lbl_object_name)
        Me.UltraPanel_background.ClientArea.Controls.Add(Me.lbl_object_type)
        Me.UltraPanel_background.ClientArea.Controls.Add(Me.lbl_description)
        Me.UltraPanel_background.ClientArea.Controls.Add(Me.lbl_dorlavio1)
        Me.UltraPanel_background.ClientArea.Controls.Add(Me.lbl_dorlavio2)
        Me.UltraPanel_background.ClientArea.Controls.Add(Me.UltraPanel_Centered)
        Me.UltraPanel_background.ClientArea.Controls.Add(Me.lbl_title)
        Me.UltraPanel_background.ClientArea.Controls.Add(Me.picbox_logo)
        Me.UltraPanel_background.Location = New System.Drawing.Point(7, 6)
        Me.UltraPanel_background.Name = "UltraPanel_background"
        Me.UltraPanel_background.Size = New System.Drawing.Size(944, 676)
        Me.UltraPanel_background.TabIndex = 0
        '
        'lbl_company_name
        '
        Me.lbl_company_name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Appearance3.TextVAlignAsString = "Middle"
        Me.lbl_company_name.Appearance = Appearance3
        Me.lbl_company_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_company_name.Location = New System.Drawing.Point(385, 77)
        Me.lbl_company_name.Name = "lbl_company_name"
        Me.lbl_company_name.Size = New System.Drawing.Size(549, 24)
        Me.lbl_company_name.TabIndex = 4
        Me.lbl_company_name.Text = "x Primjer d.o.o."
        '
        'lbl_object_name
        '
        Me.lbl_object_name.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Appearance16.TextVAlignAsString = "Middle"
        Me.lbl_object_name.Appearance = Appearance16
        Me.lbl_object_name.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_object_name.Location = New System.Drawing.Point(385, 34)
        Me.lbl_object_name.Name = "lbl_object_name"
        Me.lbl_object_name.Size = New System.Drawing.Size(549, 42)
        Me.lbl_object_name.TabIndex = 3
        Me.lbl_object_name.Text = "x OBJEKT"
        '
        'lbl_object_type
        '
        Me.lbl_object_type.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.ForeColor = System.Drawing.Color.LightGray
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Appearance21.TextVAlignAsString = "Middle"
        Me.lbl_object_type.Appearance = Appearance21
        Me.lbl_object_type.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_object_type.Location = New System.Drawing.Point(385, 4)
        Me.lbl_object_type.Name = "lbl_object_type"
        Me.lbl_object_type.Size = New System.Drawing.Size(549, 28)
        Me.lbl_object_type.TabIndex = 2
        Me.lbl_object_type.Text = "x Caffe bar"
        '
        'lbl_description
        '
        Me.lbl_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.ForeColor = System.Drawing.Color.LightSteelBlue
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.WordWithLineLimit
        Appearance11.TextVAlignAsString = "Middle"
        Me.lbl_description.Appearance = Appearance11
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.Location = New System.Drawing.Point(31, 156)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_description.Size = New System.Drawing.Size(878, 28)
        Me.lbl_description.TabIndex = 5
        Me.lbl_description.Text = "x Blue POS pruža opciju izvoza podataka u obliku XML datoteke."
        '
        'picbox_logo
        '
        Me.picbox_logo.BorderShadowColor = System.Drawing.Color.Empty
        Me.picbox_logo.Image = CType(resources.GetObject("picbox_logo.Image"), Object)
        Me.picbox_logo.Location = New System.Drawing.Point(5, 2)
        Me.picbox_logo.Name = "picbox_logo"
        Me.picbox_logo.Size = New System.Drawing.Size(350, 100)
        Me.picbox_logo.TabIndex = 0
        '
        'UltraButton_Export_Talravel_TRANS_RACUNI
        '
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.AcceptsFocus = False
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance30.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.Appearance = Appearance30
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.Location = New System.Drawing.Point(8, 104)
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.Name = "UltraButton_Export_Talravel_TRANS_RACUNI"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.PressedAppearance = Appearance9
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.ShowOutline = False
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.Size = New System.Drawing.Size(228, 86)
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.TabIndex = 10
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.Text = "x TALRAVEL TRANS. RAČUNI"
        Me.UltraButton_Export_Talravel_TRANS_RACUNI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Service_Ext_BluePOS_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.UltraPanel_background)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Ext_BluePOS_MAIN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Ext_BluePOS_MAIN"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraPanel_Centered.ClientArea.ResumeLayout(False)
        Me.UltraPanel_Centered.ResumeLayout(False)
        Me.UltraPanel_background.ClientArea.ResumeLayout(False)
        Me.UltraPanel_background.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Export_XML_Artikli As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Export_XML_Racuni As Infragistics.Win.Misc.UltraButton
    Friend WithEvents picbox_external_db As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents lbl_dorlavio1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_dorlavio2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_title As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents picbox_logo As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPanel_Centered As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel_background As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents lbl_description As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_object_type As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_company_name As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_object_name As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButton_Export_Talravel_PRIMKE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Export_Talravel_PROMETI As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Export_Talravel_TRANS_RACUNI As Infragistics.Win.Misc.UltraButton
End Class
