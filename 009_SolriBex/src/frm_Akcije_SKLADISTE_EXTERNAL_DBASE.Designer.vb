<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Akcije_SKLADISTE_EXTERNAL_DBASE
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Akcije_SKLADISTE_EXTERNAL_DBASE))
        Me.lbl_nr = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_connection_string_ORIG = New System.Windows.Forms.Label()
        Me.btn_CANCEL = New System.Windows.Forms.Button()
        Me.btn_START = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_total = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_connection_string_DEST = New System.Windows.Forms.Label()
        Me.lbl_total_za_dokument = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_broj_gresaka = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DataGridView_StanjeSkladista = New System.Windows.Forms.DataGridView()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbl_broj_gresaka_kol_fin = New System.Windows.Forms.Label()
        Me.lbl_broj_primka = New System.Windows.Forms.Label()
        Me.lbl_broj_zero = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        CType(Me.DataGridView_StanjeSkladista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_nr
        '
        Me.lbl_nr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_nr.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nr.ForeColor = System.Drawing.Color.DarkGray
        Me.lbl_nr.Location = New System.Drawing.Point(3, 118)
        Me.lbl_nr.Name = "lbl_nr"
        Me.lbl_nr.Size = New System.Drawing.Size(969, 18)
        Me.lbl_nr.TabIndex = 5
        Me.lbl_nr.Text = "Broj sirovina u listi: 4455"
        Me.lbl_nr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Courier New", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gold
        Me.Label2.Location = New System.Drawing.Point(3, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(969, 32)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "STANJE SKLADIŠTA IZ EKSTERNE BAZE PODATAKA"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_connection_string_ORIG
        '
        Me.lbl_connection_string_ORIG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_connection_string_ORIG.AutoEllipsis = True
        Me.lbl_connection_string_ORIG.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_connection_string_ORIG.ForeColor = System.Drawing.Color.White
        Me.lbl_connection_string_ORIG.Location = New System.Drawing.Point(217, 38)
        Me.lbl_connection_string_ORIG.Name = "lbl_connection_string_ORIG"
        Me.lbl_connection_string_ORIG.Size = New System.Drawing.Size(755, 36)
        Me.lbl_connection_string_ORIG.TabIndex = 2
        Me.lbl_connection_string_ORIG.Text = "Connection string goes here"
        Me.lbl_connection_string_ORIG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_CANCEL
        '
        Me.btn_CANCEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_CANCEL.BackColor = System.Drawing.Color.DarkRed
        Me.btn_CANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_CANCEL.ForeColor = System.Drawing.Color.White
        Me.btn_CANCEL.Location = New System.Drawing.Point(876, 610)
        Me.btn_CANCEL.Name = "btn_CANCEL"
        Me.btn_CANCEL.Size = New System.Drawing.Size(90, 33)
        Me.btn_CANCEL.TabIndex = 22
        Me.btn_CANCEL.Text = "Izlaz"
        Me.btn_CANCEL.UseVisualStyleBackColor = False
        '
        'btn_START
        '
        Me.btn_START.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_START.BackColor = System.Drawing.Color.Silver
        Me.btn_START.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_START.ForeColor = System.Drawing.Color.Black
        Me.btn_START.Location = New System.Drawing.Point(660, 610)
        Me.btn_START.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_START.Name = "btn_START"
        Me.btn_START.Size = New System.Drawing.Size(201, 33)
        Me.btn_START.TabIndex = 21
        Me.btn_START.Text = "KREIRANJE POČETNE PRIMKE"
        Me.btn_START.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Location = New System.Drawing.Point(6, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(210, 36)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Baza podataka sa koje je učitano stanje skladišta:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_total
        '
        Me.lbl_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_total.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_total.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_total.Location = New System.Drawing.Point(812, 552)
        Me.lbl_total.Name = "lbl_total"
        Me.lbl_total.Size = New System.Drawing.Size(150, 22)
        Me.lbl_total.TabIndex = 19
        Me.lbl_total.Text = "x 345.789,45"
        Me.lbl_total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.DarkGray
        Me.Label6.Location = New System.Drawing.Point(12, 552)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(798, 22)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Finakcijska vrijednost stanja skladišta baze podataka sa koje je učitano stanje s" & _
            "kladišta:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkGray
        Me.Label7.Location = New System.Drawing.Point(6, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(210, 36)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Baza podataka na kojoj se kreira dokument:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_connection_string_DEST
        '
        Me.lbl_connection_string_DEST.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_connection_string_DEST.AutoEllipsis = True
        Me.lbl_connection_string_DEST.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_connection_string_DEST.ForeColor = System.Drawing.Color.White
        Me.lbl_connection_string_DEST.Location = New System.Drawing.Point(217, 75)
        Me.lbl_connection_string_DEST.Name = "lbl_connection_string_DEST"
        Me.lbl_connection_string_DEST.Size = New System.Drawing.Size(755, 36)
        Me.lbl_connection_string_DEST.TabIndex = 4
        Me.lbl_connection_string_DEST.Text = "Connection string goes here"
        Me.lbl_connection_string_DEST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_total_za_dokument
        '
        Me.lbl_total_za_dokument.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_total_za_dokument.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_total_za_dokument.ForeColor = System.Drawing.Color.White
        Me.lbl_total_za_dokument.Location = New System.Drawing.Point(812, 577)
        Me.lbl_total_za_dokument.Name = "lbl_total_za_dokument"
        Me.lbl_total_za_dokument.Size = New System.Drawing.Size(150, 22)
        Me.lbl_total_za_dokument.TabIndex = 20
        Me.lbl_total_za_dokument.Text = "x 345.789,45"
        Me.lbl_total_za_dokument.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.DarkGray
        Me.Label5.Location = New System.Drawing.Point(12, 577)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(798, 22)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Finakcijska vrijednost koja se prebacuje u novi dokument:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_broj_gresaka
        '
        Me.lbl_broj_gresaka.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_broj_gresaka.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_gresaka.ForeColor = System.Drawing.Color.Red
        Me.lbl_broj_gresaka.Location = New System.Drawing.Point(292, 486)
        Me.lbl_broj_gresaka.Name = "lbl_broj_gresaka"
        Me.lbl_broj_gresaka.Size = New System.Drawing.Size(97, 22)
        Me.lbl_broj_gresaka.TabIndex = 8
        Me.lbl_broj_gresaka.Text = "x 1234"
        Me.lbl_broj_gresaka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.DarkGray
        Me.Label9.Location = New System.Drawing.Point(6, 486)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(285, 22)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Broj grešaka sirovina:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridView_StanjeSkladista
        '
        Me.DataGridView_StanjeSkladista.AllowUserToAddRows = False
        Me.DataGridView_StanjeSkladista.AllowUserToResizeRows = False
        Me.DataGridView_StanjeSkladista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_StanjeSkladista.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_StanjeSkladista.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_StanjeSkladista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_StanjeSkladista.GridColor = System.Drawing.Color.DimGray
        Me.DataGridView_StanjeSkladista.Location = New System.Drawing.Point(0, 139)
        Me.DataGridView_StanjeSkladista.Name = "DataGridView_StanjeSkladista"
        Me.DataGridView_StanjeSkladista.RowHeadersVisible = False
        Me.DataGridView_StanjeSkladista.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView_StanjeSkladista.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Maroon
        Me.DataGridView_StanjeSkladista.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Maroon
        Me.DataGridView_StanjeSkladista.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView_StanjeSkladista.Size = New System.Drawing.Size(974, 343)
        Me.DataGridView_StanjeSkladista.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.DarkGray
        Me.Label11.Location = New System.Drawing.Point(6, 510)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(285, 22)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Broj grešaka Kol. ili Fin. vrijednost:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_broj_gresaka_kol_fin
        '
        Me.lbl_broj_gresaka_kol_fin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_broj_gresaka_kol_fin.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_gresaka_kol_fin.ForeColor = System.Drawing.Color.Red
        Me.lbl_broj_gresaka_kol_fin.Location = New System.Drawing.Point(292, 510)
        Me.lbl_broj_gresaka_kol_fin.Name = "lbl_broj_gresaka_kol_fin"
        Me.lbl_broj_gresaka_kol_fin.Size = New System.Drawing.Size(97, 22)
        Me.lbl_broj_gresaka_kol_fin.TabIndex = 10
        Me.lbl_broj_gresaka_kol_fin.Text = "x 1234"
        Me.lbl_broj_gresaka_kol_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj_primka
        '
        Me.lbl_broj_primka.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_broj_primka.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_primka.ForeColor = System.Drawing.Color.White
        Me.lbl_broj_primka.Location = New System.Drawing.Point(838, 510)
        Me.lbl_broj_primka.Name = "lbl_broj_primka"
        Me.lbl_broj_primka.Size = New System.Drawing.Size(97, 22)
        Me.lbl_broj_primka.TabIndex = 16
        Me.lbl_broj_primka.Text = "x 1234"
        Me.lbl_broj_primka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj_zero
        '
        Me.lbl_broj_zero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_broj_zero.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_zero.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_broj_zero.Location = New System.Drawing.Point(838, 486)
        Me.lbl_broj_zero.Name = "lbl_broj_zero"
        Me.lbl_broj_zero.Size = New System.Drawing.Size(97, 22)
        Me.lbl_broj_zero.TabIndex = 14
        Me.lbl_broj_zero.Text = "x 1234"
        Me.lbl_broj_zero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.DarkGray
        Me.Label10.Location = New System.Drawing.Point(618, 486)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(219, 22)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Broj sirovina sa nulom:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.DarkGray
        Me.Label12.Location = New System.Drawing.Point(620, 510)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(217, 22)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Broj sirovina za primku:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Akcije_SKLADISTE_EXTERNAL_DBASE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(974, 652)
        Me.Controls.Add(Me.lbl_broj_primka)
        Me.Controls.Add(Me.lbl_broj_zero)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lbl_broj_gresaka_kol_fin)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.btn_START)
        Me.Controls.Add(Me.lbl_broj_gresaka)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_total_za_dokument)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbl_connection_string_DEST)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbl_total)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_CANCEL)
        Me.Controls.Add(Me.lbl_nr)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_connection_string_ORIG)
        Me.Controls.Add(Me.DataGridView_StanjeSkladista)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(900, 680)
        Me.Name = "frm_Akcije_SKLADISTE_EXTERNAL_DBASE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prebacivanje stanja skladišta"
        CType(Me.DataGridView_StanjeSkladista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_nr As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_connection_string_ORIG As System.Windows.Forms.Label
    Friend WithEvents btn_CANCEL As System.Windows.Forms.Button
    Friend WithEvents btn_START As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_total As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_connection_string_DEST As System.Windows.Forms.Label
    Friend WithEvents lbl_total_za_dokument As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_gresaka As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DataGridView_StanjeSkladista As System.Windows.Forms.DataGridView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_gresaka_kol_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_primka As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_zero As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
