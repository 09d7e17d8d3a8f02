<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Eracun_Eposlovanje_RACUN_STATUS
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Eracun_Eposlovanje_RACUN_STATUS))
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lbl_id = New System.Windows.Forms.Label()
        Me.lbl_stat_id = New System.Windows.Forms.Label()
        Me.lbl_insertedOn = New System.Windows.Forms.Label()
        Me.lbl_stat_insertedOn = New System.Windows.Forms.Label()
        Me.lbl_modifiedOn = New System.Windows.Forms.Label()
        Me.lbl_stat_modifiedOn = New System.Windows.Forms.Label()
        Me.lbl_documentId = New System.Windows.Forms.Label()
        Me.lbl_stat_documentId = New System.Windows.Forms.Label()
        Me.lbl_documentType = New System.Windows.Forms.Label()
        Me.lbl_stat_documentType = New System.Windows.Forms.Label()
        Me.lbl_issuedOn = New System.Windows.Forms.Label()
        Me.lbl_stat_issuedOn = New System.Windows.Forms.Label()
        Me.lbl_amount = New System.Windows.Forms.Label()
        Me.lbl_stat_amount = New System.Windows.Forms.Label()
        Me.lbl_currency = New System.Windows.Forms.Label()
        Me.lbl_stat_currency = New System.Windows.Forms.Label()
        Me.lbl_supplierPartyName = New System.Windows.Forms.Label()
        Me.lbl_stat_supplierPartyName = New System.Windows.Forms.Label()
        Me.lbl_supplierPartyVATId = New System.Windows.Forms.Label()
        Me.lbl_stat_supplierPartyVATId = New System.Windows.Forms.Label()
        Me.lbl_customerPartyName = New System.Windows.Forms.Label()
        Me.lbl_stat_customerPartyName = New System.Windows.Forms.Label()
        Me.lbl_customerPartyVATId = New System.Windows.Forms.Label()
        Me.lbl_stat_customerPartyVATId = New System.Windows.Forms.Label()
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.lbl_stat_status = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_status_opis = New System.Windows.Forms.Label()
        Me.txt_povijest_statusa = New System.Windows.Forms.TextBox()
        Me.lbl_stat_status_povijest = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance13
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(620, 535)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance28
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 31
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_headline.Location = New System.Drawing.Point(20, 3)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(794, 73)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x STATUS E RAČUNA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_id
        '
        Me.lbl_id.AutoEllipsis = True
        Me.lbl_id.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_id.Location = New System.Drawing.Point(162, 77)
        Me.lbl_id.Name = "lbl_id"
        Me.lbl_id.Size = New System.Drawing.Size(274, 31)
        Me.lbl_id.TabIndex = 2
        Me.lbl_id.Text = "Text goes here"
        Me.lbl_id.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_id
        '
        Me.lbl_stat_id.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_id.Location = New System.Drawing.Point(5, 77)
        Me.lbl_stat_id.Name = "lbl_stat_id"
        Me.lbl_stat_id.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_id.TabIndex = 1
        Me.lbl_stat_id.Text = "xID:"
        Me.lbl_stat_id.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_insertedOn
        '
        Me.lbl_insertedOn.AutoEllipsis = True
        Me.lbl_insertedOn.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_insertedOn.Location = New System.Drawing.Point(162, 109)
        Me.lbl_insertedOn.Name = "lbl_insertedOn"
        Me.lbl_insertedOn.Size = New System.Drawing.Size(274, 31)
        Me.lbl_insertedOn.TabIndex = 4
        Me.lbl_insertedOn.Text = "Text goes here"
        Me.lbl_insertedOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_insertedOn
        '
        Me.lbl_stat_insertedOn.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_insertedOn.Location = New System.Drawing.Point(5, 109)
        Me.lbl_stat_insertedOn.Name = "lbl_stat_insertedOn"
        Me.lbl_stat_insertedOn.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_insertedOn.TabIndex = 3
        Me.lbl_stat_insertedOn.Text = "x unesen:"
        Me.lbl_stat_insertedOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_modifiedOn
        '
        Me.lbl_modifiedOn.AutoEllipsis = True
        Me.lbl_modifiedOn.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_modifiedOn.Location = New System.Drawing.Point(162, 141)
        Me.lbl_modifiedOn.Name = "lbl_modifiedOn"
        Me.lbl_modifiedOn.Size = New System.Drawing.Size(274, 31)
        Me.lbl_modifiedOn.TabIndex = 6
        Me.lbl_modifiedOn.Text = "Text goes here"
        Me.lbl_modifiedOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_modifiedOn
        '
        Me.lbl_stat_modifiedOn.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_modifiedOn.Location = New System.Drawing.Point(5, 141)
        Me.lbl_stat_modifiedOn.Name = "lbl_stat_modifiedOn"
        Me.lbl_stat_modifiedOn.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_modifiedOn.TabIndex = 5
        Me.lbl_stat_modifiedOn.Text = "x Modificiran:"
        Me.lbl_stat_modifiedOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_documentId
        '
        Me.lbl_documentId.AutoEllipsis = True
        Me.lbl_documentId.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_documentId.Location = New System.Drawing.Point(162, 173)
        Me.lbl_documentId.Name = "lbl_documentId"
        Me.lbl_documentId.Size = New System.Drawing.Size(274, 31)
        Me.lbl_documentId.TabIndex = 8
        Me.lbl_documentId.Text = "Text goes here"
        Me.lbl_documentId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_documentId
        '
        Me.lbl_stat_documentId.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_documentId.Location = New System.Drawing.Point(5, 173)
        Me.lbl_stat_documentId.Name = "lbl_stat_documentId"
        Me.lbl_stat_documentId.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_documentId.TabIndex = 7
        Me.lbl_stat_documentId.Text = "xDokument ID:"
        Me.lbl_stat_documentId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_documentType
        '
        Me.lbl_documentType.AutoEllipsis = True
        Me.lbl_documentType.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_documentType.Location = New System.Drawing.Point(162, 205)
        Me.lbl_documentType.Name = "lbl_documentType"
        Me.lbl_documentType.Size = New System.Drawing.Size(274, 31)
        Me.lbl_documentType.TabIndex = 10
        Me.lbl_documentType.Text = "Text goes here"
        Me.lbl_documentType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_documentType
        '
        Me.lbl_stat_documentType.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_documentType.Location = New System.Drawing.Point(5, 205)
        Me.lbl_stat_documentType.Name = "lbl_stat_documentType"
        Me.lbl_stat_documentType.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_documentType.TabIndex = 9
        Me.lbl_stat_documentType.Text = "xTip dokumenta:"
        Me.lbl_stat_documentType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_issuedOn
        '
        Me.lbl_issuedOn.AutoEllipsis = True
        Me.lbl_issuedOn.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_issuedOn.Location = New System.Drawing.Point(162, 237)
        Me.lbl_issuedOn.Name = "lbl_issuedOn"
        Me.lbl_issuedOn.Size = New System.Drawing.Size(274, 31)
        Me.lbl_issuedOn.TabIndex = 12
        Me.lbl_issuedOn.Text = "Text goes here"
        Me.lbl_issuedOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_issuedOn
        '
        Me.lbl_stat_issuedOn.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_issuedOn.Location = New System.Drawing.Point(5, 237)
        Me.lbl_stat_issuedOn.Name = "lbl_stat_issuedOn"
        Me.lbl_stat_issuedOn.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_issuedOn.TabIndex = 11
        Me.lbl_stat_issuedOn.Text = "xIzdan:"
        Me.lbl_stat_issuedOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_amount
        '
        Me.lbl_amount.AutoEllipsis = True
        Me.lbl_amount.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_amount.Location = New System.Drawing.Point(162, 269)
        Me.lbl_amount.Name = "lbl_amount"
        Me.lbl_amount.Size = New System.Drawing.Size(274, 31)
        Me.lbl_amount.TabIndex = 14
        Me.lbl_amount.Text = "Text goes here"
        Me.lbl_amount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_amount
        '
        Me.lbl_stat_amount.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_amount.Location = New System.Drawing.Point(5, 269)
        Me.lbl_stat_amount.Name = "lbl_stat_amount"
        Me.lbl_stat_amount.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_amount.TabIndex = 13
        Me.lbl_stat_amount.Text = "x Iznos:"
        Me.lbl_stat_amount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_currency
        '
        Me.lbl_currency.AutoEllipsis = True
        Me.lbl_currency.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_currency.Location = New System.Drawing.Point(162, 301)
        Me.lbl_currency.Name = "lbl_currency"
        Me.lbl_currency.Size = New System.Drawing.Size(274, 31)
        Me.lbl_currency.TabIndex = 16
        Me.lbl_currency.Text = "Text goes here"
        Me.lbl_currency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_currency
        '
        Me.lbl_stat_currency.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_currency.Location = New System.Drawing.Point(5, 301)
        Me.lbl_stat_currency.Name = "lbl_stat_currency"
        Me.lbl_stat_currency.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_currency.TabIndex = 15
        Me.lbl_stat_currency.Text = "xValuta:"
        Me.lbl_stat_currency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_supplierPartyName
        '
        Me.lbl_supplierPartyName.AutoEllipsis = True
        Me.lbl_supplierPartyName.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_supplierPartyName.Location = New System.Drawing.Point(162, 333)
        Me.lbl_supplierPartyName.Name = "lbl_supplierPartyName"
        Me.lbl_supplierPartyName.Size = New System.Drawing.Size(274, 31)
        Me.lbl_supplierPartyName.TabIndex = 18
        Me.lbl_supplierPartyName.Text = "Text goes here"
        Me.lbl_supplierPartyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_supplierPartyName
        '
        Me.lbl_stat_supplierPartyName.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_supplierPartyName.Location = New System.Drawing.Point(5, 333)
        Me.lbl_stat_supplierPartyName.Name = "lbl_stat_supplierPartyName"
        Me.lbl_stat_supplierPartyName.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_supplierPartyName.TabIndex = 17
        Me.lbl_stat_supplierPartyName.Text = "xDobavljac:"
        Me.lbl_stat_supplierPartyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_supplierPartyVATId
        '
        Me.lbl_supplierPartyVATId.AutoEllipsis = True
        Me.lbl_supplierPartyVATId.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_supplierPartyVATId.Location = New System.Drawing.Point(162, 365)
        Me.lbl_supplierPartyVATId.Name = "lbl_supplierPartyVATId"
        Me.lbl_supplierPartyVATId.Size = New System.Drawing.Size(274, 31)
        Me.lbl_supplierPartyVATId.TabIndex = 20
        Me.lbl_supplierPartyVATId.Text = "Text goes here"
        Me.lbl_supplierPartyVATId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_supplierPartyVATId
        '
        Me.lbl_stat_supplierPartyVATId.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_supplierPartyVATId.Location = New System.Drawing.Point(5, 365)
        Me.lbl_stat_supplierPartyVATId.Name = "lbl_stat_supplierPartyVATId"
        Me.lbl_stat_supplierPartyVATId.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_supplierPartyVATId.TabIndex = 19
        Me.lbl_stat_supplierPartyVATId.Text = "xDobavljac OIB:"
        Me.lbl_stat_supplierPartyVATId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_customerPartyName
        '
        Me.lbl_customerPartyName.AutoEllipsis = True
        Me.lbl_customerPartyName.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_customerPartyName.Location = New System.Drawing.Point(162, 397)
        Me.lbl_customerPartyName.Name = "lbl_customerPartyName"
        Me.lbl_customerPartyName.Size = New System.Drawing.Size(274, 31)
        Me.lbl_customerPartyName.TabIndex = 22
        Me.lbl_customerPartyName.Text = "Text goes here"
        Me.lbl_customerPartyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_customerPartyName
        '
        Me.lbl_stat_customerPartyName.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_customerPartyName.Location = New System.Drawing.Point(5, 397)
        Me.lbl_stat_customerPartyName.Name = "lbl_stat_customerPartyName"
        Me.lbl_stat_customerPartyName.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_customerPartyName.TabIndex = 21
        Me.lbl_stat_customerPartyName.Text = "xKupac:"
        Me.lbl_stat_customerPartyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_customerPartyVATId
        '
        Me.lbl_customerPartyVATId.AutoEllipsis = True
        Me.lbl_customerPartyVATId.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_customerPartyVATId.Location = New System.Drawing.Point(162, 429)
        Me.lbl_customerPartyVATId.Name = "lbl_customerPartyVATId"
        Me.lbl_customerPartyVATId.Size = New System.Drawing.Size(274, 31)
        Me.lbl_customerPartyVATId.TabIndex = 24
        Me.lbl_customerPartyVATId.Text = "Text goes here"
        Me.lbl_customerPartyVATId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_customerPartyVATId
        '
        Me.lbl_stat_customerPartyVATId.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_customerPartyVATId.Location = New System.Drawing.Point(5, 429)
        Me.lbl_stat_customerPartyVATId.Name = "lbl_stat_customerPartyVATId"
        Me.lbl_stat_customerPartyVATId.Size = New System.Drawing.Size(156, 31)
        Me.lbl_stat_customerPartyVATId.TabIndex = 23
        Me.lbl_stat_customerPartyVATId.Text = "xKupac OIB:"
        Me.lbl_stat_customerPartyVATId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_status
        '
        Me.lbl_status.AutoEllipsis = True
        Me.lbl_status.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_status.Location = New System.Drawing.Point(437, 109)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(397, 31)
        Me.lbl_status.TabIndex = 26
        Me.lbl_status.Text = "Text goes here"
        Me.lbl_status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_status
        '
        Me.lbl_stat_status.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_status.Location = New System.Drawing.Point(437, 77)
        Me.lbl_stat_status.Name = "lbl_stat_status"
        Me.lbl_stat_status.Size = New System.Drawing.Size(397, 31)
        Me.lbl_stat_status.TabIndex = 25
        Me.lbl_stat_status.Text = "xStatus:"
        Me.lbl_stat_status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(1, 588)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(834, 26)
        Me.lab_F_options.TabIndex = 30
        Me.lab_F_options.Text = "x  ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_status_opis
        '
        Me.lbl_status_opis.AutoEllipsis = True
        Me.lbl_status_opis.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_status_opis.Location = New System.Drawing.Point(437, 141)
        Me.lbl_status_opis.Name = "lbl_status_opis"
        Me.lbl_status_opis.Size = New System.Drawing.Size(397, 63)
        Me.lbl_status_opis.TabIndex = 27
        Me.lbl_status_opis.Text = "Text goes here"
        '
        'txt_povijest_statusa
        '
        Me.txt_povijest_statusa.BackColor = System.Drawing.Color.Black
        Me.txt_povijest_statusa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_povijest_statusa.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_povijest_statusa.ForeColor = System.Drawing.Color.White
        Me.txt_povijest_statusa.Location = New System.Drawing.Point(437, 237)
        Me.txt_povijest_statusa.Multiline = True
        Me.txt_povijest_statusa.Name = "txt_povijest_statusa"
        Me.txt_povijest_statusa.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_povijest_statusa.Size = New System.Drawing.Size(398, 290)
        Me.txt_povijest_statusa.TabIndex = 29
        '
        'lbl_stat_status_povijest
        '
        Me.lbl_stat_status_povijest.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_status_povijest.Location = New System.Drawing.Point(437, 205)
        Me.lbl_stat_status_povijest.Name = "lbl_stat_status_povijest"
        Me.lbl_stat_status_povijest.Size = New System.Drawing.Size(397, 31)
        Me.lbl_stat_status_povijest.TabIndex = 28
        Me.lbl_stat_status_povijest.Text = "xPovijest statusa:"
        Me.lbl_stat_status_povijest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_Eracun_Eposlovanje_RACUN_STATUS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(837, 615)
        Me.Controls.Add(Me.lbl_stat_status_povijest)
        Me.Controls.Add(Me.txt_povijest_statusa)
        Me.Controls.Add(Me.lbl_status_opis)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.lbl_stat_status)
        Me.Controls.Add(Me.lbl_customerPartyVATId)
        Me.Controls.Add(Me.lbl_stat_customerPartyVATId)
        Me.Controls.Add(Me.lbl_customerPartyName)
        Me.Controls.Add(Me.lbl_stat_customerPartyName)
        Me.Controls.Add(Me.lbl_supplierPartyVATId)
        Me.Controls.Add(Me.lbl_stat_supplierPartyVATId)
        Me.Controls.Add(Me.lbl_supplierPartyName)
        Me.Controls.Add(Me.lbl_stat_supplierPartyName)
        Me.Controls.Add(Me.lbl_currency)
        Me.Controls.Add(Me.lbl_stat_currency)
        Me.Controls.Add(Me.lbl_amount)
        Me.Controls.Add(Me.lbl_stat_amount)
        Me.Controls.Add(Me.lbl_issuedOn)
        Me.Controls.Add(Me.lbl_stat_issuedOn)
        Me.Controls.Add(Me.lbl_documentType)
        Me.Controls.Add(Me.lbl_stat_documentType)
        Me.Controls.Add(Me.lbl_documentId)
        Me.Controls.Add(Me.lbl_stat_documentId)
        Me.Controls.Add(Me.lbl_modifiedOn)
        Me.Controls.Add(Me.lbl_stat_modifiedOn)
        Me.Controls.Add(Me.lbl_insertedOn)
        Me.Controls.Add(Me.lbl_stat_insertedOn)
        Me.Controls.Add(Me.lbl_id)
        Me.Controls.Add(Me.lbl_stat_id)
        Me.Controls.Add(Me.lbl_headline)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Eracun_Eposlovanje_RACUN_STATUS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Eracun_Eposlovanje_RACUN_STATUS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lbl_id As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_id As System.Windows.Forms.Label
    Friend WithEvents lbl_insertedOn As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_insertedOn As System.Windows.Forms.Label
    Friend WithEvents lbl_modifiedOn As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_modifiedOn As System.Windows.Forms.Label
    Friend WithEvents lbl_documentId As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_documentId As System.Windows.Forms.Label
    Friend WithEvents lbl_documentType As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_documentType As System.Windows.Forms.Label
    Friend WithEvents lbl_issuedOn As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_issuedOn As System.Windows.Forms.Label
    Friend WithEvents lbl_amount As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_amount As System.Windows.Forms.Label
    Friend WithEvents lbl_currency As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_currency As System.Windows.Forms.Label
    Friend WithEvents lbl_supplierPartyName As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_supplierPartyName As System.Windows.Forms.Label
    Friend WithEvents lbl_supplierPartyVATId As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_supplierPartyVATId As System.Windows.Forms.Label
    Friend WithEvents lbl_customerPartyName As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_customerPartyName As System.Windows.Forms.Label
    Friend WithEvents lbl_customerPartyVATId As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_customerPartyVATId As System.Windows.Forms.Label
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_status As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_status_opis As System.Windows.Forms.Label
    Friend WithEvents txt_povijest_statusa As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_status_povijest As System.Windows.Forms.Label
End Class
