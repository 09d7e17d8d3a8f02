<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Akcije_XML_KORISNICI_LIST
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Akcije_XML_KORISNICI_LIST))
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGridView_MAIN = New System.Windows.Forms.DataGridView
        Me.btn_EXIT = New System.Windows.Forms.Button
        Me.btn_ITEM_EDIT = New System.Windows.Forms.Button
        Me.btn_ITEM_NEW = New System.Windows.Forms.Button
        Me.btn_ITEM_DELETE = New System.Windows.Forms.Button
        Me.btn_ITEM_DETALJI = New System.Windows.Forms.Button
        Me.btn_ITEM_UP = New System.Windows.Forms.Button
        Me.btn_ITEM_DOWN = New System.Windows.Forms.Button
        Me.btn_Main_BROWSE = New System.Windows.Forms.Button
        Me.btn_Main_CLOSE = New System.Windows.Forms.Button
        Me.btn_Main_SAVE = New System.Windows.Forms.Button
        Me.btn_Main_SAVE_AS = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl_datoteka = New System.Windows.Forms.Label
        CType(Me.DataGridView_MAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(809, 38)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "LISTA EKSTERNIH KORISNIKA (XML KNJIGOVODSTVO)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView_MAIN
        '
        Me.DataGridView_MAIN.AllowUserToAddRows = False
        Me.DataGridView_MAIN.AllowUserToResizeRows = False
        Me.DataGridView_MAIN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_MAIN.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Courier New", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_MAIN.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView_MAIN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_MAIN.GridColor = System.Drawing.Color.DimGray
        Me.DataGridView_MAIN.Location = New System.Drawing.Point(0, 110)
        Me.DataGridView_MAIN.Name = "DataGridView_MAIN"
        Me.DataGridView_MAIN.RowHeadersVisible = False
        Me.DataGridView_MAIN.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView_MAIN.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridView_MAIN.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Black
        Me.DataGridView_MAIN.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView_MAIN.Size = New System.Drawing.Size(750, 346)
        Me.DataGridView_MAIN.TabIndex = 7
        '
        'btn_EXIT
        '
        Me.btn_EXIT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_EXIT.BackColor = System.Drawing.Color.Maroon
        Me.btn_EXIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_EXIT.ForeColor = System.Drawing.Color.White
        Me.btn_EXIT.Location = New System.Drawing.Point(718, 462)
        Me.btn_EXIT.Name = "btn_EXIT"
        Me.btn_EXIT.Size = New System.Drawing.Size(95, 32)
        Me.btn_EXIT.TabIndex = 14
        Me.btn_EXIT.Text = "IZLAZ"
        Me.btn_EXIT.UseVisualStyleBackColor = False
        '
        'btn_ITEM_EDIT
        '
        Me.btn_ITEM_EDIT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ITEM_EDIT.BackColor = System.Drawing.Color.Silver
        Me.btn_ITEM_EDIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ITEM_EDIT.ForeColor = System.Drawing.Color.Black
        Me.btn_ITEM_EDIT.Location = New System.Drawing.Point(754, 152)
        Me.btn_ITEM_EDIT.Name = "btn_ITEM_EDIT"
        Me.btn_ITEM_EDIT.Size = New System.Drawing.Size(64, 36)
        Me.btn_ITEM_EDIT.TabIndex = 9
        Me.btn_ITEM_EDIT.Text = "IZMJENA"
        Me.btn_ITEM_EDIT.UseVisualStyleBackColor = False
        '
        'btn_ITEM_NEW
        '
        Me.btn_ITEM_NEW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ITEM_NEW.BackColor = System.Drawing.Color.Silver
        Me.btn_ITEM_NEW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ITEM_NEW.ForeColor = System.Drawing.Color.Black
        Me.btn_ITEM_NEW.Location = New System.Drawing.Point(754, 110)
        Me.btn_ITEM_NEW.Name = "btn_ITEM_NEW"
        Me.btn_ITEM_NEW.Size = New System.Drawing.Size(64, 36)
        Me.btn_ITEM_NEW.TabIndex = 8
        Me.btn_ITEM_NEW.Text = "UNOS"
        Me.btn_ITEM_NEW.UseVisualStyleBackColor = False
        '
        'btn_ITEM_DELETE
        '
        Me.btn_ITEM_DELETE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ITEM_DELETE.BackColor = System.Drawing.Color.Silver
        Me.btn_ITEM_DELETE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ITEM_DELETE.ForeColor = System.Drawing.Color.Black
        Me.btn_ITEM_DELETE.Location = New System.Drawing.Point(754, 194)
        Me.btn_ITEM_DELETE.Name = "btn_ITEM_DELETE"
        Me.btn_ITEM_DELETE.Size = New System.Drawing.Size(64, 36)
        Me.btn_ITEM_DELETE.TabIndex = 10
        Me.btn_ITEM_DELETE.Text = "BRIŠI"
        Me.btn_ITEM_DELETE.UseVisualStyleBackColor = False
        '
        'btn_ITEM_DETALJI
        '
        Me.btn_ITEM_DETALJI.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ITEM_DETALJI.BackColor = System.Drawing.Color.Silver
        Me.btn_ITEM_DETALJI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ITEM_DETALJI.ForeColor = System.Drawing.Color.Black
        Me.btn_ITEM_DETALJI.Location = New System.Drawing.Point(754, 236)
        Me.btn_ITEM_DETALJI.Name = "btn_ITEM_DETALJI"
        Me.btn_ITEM_DETALJI.Size = New System.Drawing.Size(64, 36)
        Me.btn_ITEM_DETALJI.TabIndex = 11
        Me.btn_ITEM_DETALJI.Text = "INFO"
        Me.btn_ITEM_DETALJI.UseVisualStyleBackColor = False
        '
        'btn_ITEM_UP
        '
        Me.btn_ITEM_UP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ITEM_UP.BackColor = System.Drawing.Color.Silver
        Me.btn_ITEM_UP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ITEM_UP.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_ITEM_UP.ForeColor = System.Drawing.Color.Black
        Me.btn_ITEM_UP.Location = New System.Drawing.Point(754, 278)
        Me.btn_ITEM_UP.Name = "btn_ITEM_UP"
        Me.btn_ITEM_UP.Size = New System.Drawing.Size(64, 36)
        Me.btn_ITEM_UP.TabIndex = 12
        Me.btn_ITEM_UP.Text = "+"
        Me.btn_ITEM_UP.UseVisualStyleBackColor = False
        '
        'btn_ITEM_DOWN
        '
        Me.btn_ITEM_DOWN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ITEM_DOWN.BackColor = System.Drawing.Color.Silver
        Me.btn_ITEM_DOWN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ITEM_DOWN.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_ITEM_DOWN.ForeColor = System.Drawing.Color.Black
        Me.btn_ITEM_DOWN.Location = New System.Drawing.Point(754, 320)
        Me.btn_ITEM_DOWN.Name = "btn_ITEM_DOWN"
        Me.btn_ITEM_DOWN.Size = New System.Drawing.Size(64, 36)
        Me.btn_ITEM_DOWN.TabIndex = 13
        Me.btn_ITEM_DOWN.Text = "-"
        Me.btn_ITEM_DOWN.UseVisualStyleBackColor = False
        '
        'btn_Main_BROWSE
        '
        Me.btn_Main_BROWSE.BackColor = System.Drawing.Color.Silver
        Me.btn_Main_BROWSE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Main_BROWSE.ForeColor = System.Drawing.Color.Black
        Me.btn_Main_BROWSE.Image = CType(resources.GetObject("btn_Main_BROWSE.Image"), System.Drawing.Image)
        Me.btn_Main_BROWSE.Location = New System.Drawing.Point(8, 44)
        Me.btn_Main_BROWSE.Name = "btn_Main_BROWSE"
        Me.btn_Main_BROWSE.Size = New System.Drawing.Size(40, 40)
        Me.btn_Main_BROWSE.TabIndex = 1
        Me.btn_Main_BROWSE.UseVisualStyleBackColor = False
        '
        'btn_Main_CLOSE
        '
        Me.btn_Main_CLOSE.BackColor = System.Drawing.Color.Silver
        Me.btn_Main_CLOSE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Main_CLOSE.ForeColor = System.Drawing.Color.Black
        Me.btn_Main_CLOSE.Image = CType(resources.GetObject("btn_Main_CLOSE.Image"), System.Drawing.Image)
        Me.btn_Main_CLOSE.Location = New System.Drawing.Point(140, 44)
        Me.btn_Main_CLOSE.Name = "btn_Main_CLOSE"
        Me.btn_Main_CLOSE.Size = New System.Drawing.Size(40, 40)
        Me.btn_Main_CLOSE.TabIndex = 4
        Me.btn_Main_CLOSE.UseVisualStyleBackColor = False
        '
        'btn_Main_SAVE
        '
        Me.btn_Main_SAVE.BackColor = System.Drawing.Color.Silver
        Me.btn_Main_SAVE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Main_SAVE.ForeColor = System.Drawing.Color.Black
        Me.btn_Main_SAVE.Image = CType(resources.GetObject("btn_Main_SAVE.Image"), System.Drawing.Image)
        Me.btn_Main_SAVE.Location = New System.Drawing.Point(52, 44)
        Me.btn_Main_SAVE.Name = "btn_Main_SAVE"
        Me.btn_Main_SAVE.Size = New System.Drawing.Size(40, 40)
        Me.btn_Main_SAVE.TabIndex = 2
        Me.btn_Main_SAVE.UseVisualStyleBackColor = False
        '
        'btn_Main_SAVE_AS
        '
        Me.btn_Main_SAVE_AS.BackColor = System.Drawing.Color.Silver
        Me.btn_Main_SAVE_AS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Main_SAVE_AS.ForeColor = System.Drawing.Color.Black
        Me.btn_Main_SAVE_AS.Image = CType(resources.GetObject("btn_Main_SAVE_AS.Image"), System.Drawing.Image)
        Me.btn_Main_SAVE_AS.Location = New System.Drawing.Point(96, 44)
        Me.btn_Main_SAVE_AS.Name = "btn_Main_SAVE_AS"
        Me.btn_Main_SAVE_AS.Size = New System.Drawing.Size(40, 40)
        Me.btn_Main_SAVE_AS.TabIndex = 3
        Me.btn_Main_SAVE_AS.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label6.Location = New System.Drawing.Point(11, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Datoteka:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datoteka
        '
        Me.lbl_datoteka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_datoteka.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datoteka.Location = New System.Drawing.Point(95, 87)
        Me.lbl_datoteka.Name = "lbl_datoteka"
        Me.lbl_datoteka.Size = New System.Drawing.Size(707, 20)
        Me.lbl_datoteka.TabIndex = 6
        Me.lbl_datoteka.Text = "X PATH IS HERE"
        Me.lbl_datoteka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Akcije_XML_KORISNICI_LIST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(824, 502)
        Me.Controls.Add(Me.lbl_datoteka)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btn_Main_SAVE_AS)
        Me.Controls.Add(Me.btn_Main_SAVE)
        Me.Controls.Add(Me.btn_Main_CLOSE)
        Me.Controls.Add(Me.btn_Main_BROWSE)
        Me.Controls.Add(Me.btn_ITEM_DOWN)
        Me.Controls.Add(Me.btn_ITEM_UP)
        Me.Controls.Add(Me.btn_ITEM_DETALJI)
        Me.Controls.Add(Me.btn_ITEM_DELETE)
        Me.Controls.Add(Me.btn_ITEM_NEW)
        Me.Controls.Add(Me.btn_ITEM_EDIT)
        Me.Controls.Add(Me.btn_EXIT)
        Me.Controls.Add(Me.DataGridView_MAIN)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(840, 540)
        Me.Name = "frm_Akcije_XML_KORISNICI_LIST"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LISTA EKSTERNIH KORISNIKA (XML KNJIGOVODSTVO)"
        CType(Me.DataGridView_MAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView_MAIN As System.Windows.Forms.DataGridView
    Friend WithEvents btn_EXIT As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM_EDIT As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM_NEW As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM_DELETE As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM_DETALJI As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM_UP As System.Windows.Forms.Button
    Friend WithEvents btn_ITEM_DOWN As System.Windows.Forms.Button
    Friend WithEvents btn_Main_BROWSE As System.Windows.Forms.Button
    Friend WithEvents btn_Main_CLOSE As System.Windows.Forms.Button
    Friend WithEvents btn_Main_SAVE As System.Windows.Forms.Button
    Friend WithEvents btn_Main_SAVE_AS As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_datoteka As System.Windows.Forms.Label
End Class
