<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Info_MASTER : Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Info_MASTER))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_master_message_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_master_helena_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_master_ping_info = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_master_stat_1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_master_stat_3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_master_stat_2 = New Infragistics.Win.Misc.UltraLabel()
        Me.btn_master_exit = New Infragistics.Win.Misc.UltraButton()
        Me.txt_master_debug = New System.Windows.Forms.TextBox()
        Me.bw_master = New System.ComponentModel.BackgroundWorker()
        Me.TimerMaster_Period = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_master_update_info = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_master_placanje_info = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_master_licenca_info = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_master_aktualna_verzija = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_ping_time = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.SuspendLayout()
        '
        'lbl_master_message_info
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance1.TextVAlignAsString = "Middle"
        Me.lbl_master_message_info.Appearance = Appearance1
        Me.lbl_master_message_info.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_master_message_info.Location = New System.Drawing.Point(82, 23)
        Me.lbl_master_message_info.Name = "lbl_master_message_info"
        Me.lbl_master_message_info.Size = New System.Drawing.Size(278, 18)
        Me.lbl_master_message_info.TabIndex = 3
        Me.lbl_master_message_info.Text = "x PORUKA UKLJUCENA"
        '
        'lbl_master_helena_info
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance2.TextVAlignAsString = "Middle"
        Me.lbl_master_helena_info.Appearance = Appearance2
        Me.lbl_master_helena_info.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_master_helena_info.Location = New System.Drawing.Point(447, 23)
        Me.lbl_master_helena_info.Name = "lbl_master_helena_info"
        Me.lbl_master_helena_info.Size = New System.Drawing.Size(279, 18)
        Me.lbl_master_helena_info.TabIndex = 9
        Me.lbl_master_helena_info.Text = "x HELENA UKLJUCENA - ERROR 2"
        '
        'lbl_master_ping_info
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance3.TextVAlignAsString = "Middle"
        Me.lbl_master_ping_info.Appearance = Appearance3
        Me.lbl_master_ping_info.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_master_ping_info.Location = New System.Drawing.Point(82, 4)
        Me.lbl_master_ping_info.Name = "lbl_master_ping_info"
        Me.lbl_master_ping_info.Size = New System.Drawing.Size(278, 18)
        Me.lbl_master_ping_info.TabIndex = 1
        Me.lbl_master_ping_info.Text = "x PING NA POKRETANJE PROGRAMA"
        '
        'lbl_master_stat_1
        '
        Appearance4.ForeColor = System.Drawing.Color.LightBlue
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance4.TextVAlignAsString = "Middle"
        Me.lbl_master_stat_1.Appearance = Appearance4
        Me.lbl_master_stat_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_master_stat_1.Location = New System.Drawing.Point(4, 4)
        Me.lbl_master_stat_1.Name = "lbl_master_stat_1"
        Me.lbl_master_stat_1.Size = New System.Drawing.Size(77, 18)
        Me.lbl_master_stat_1.TabIndex = 0
        Me.lbl_master_stat_1.Text = "Ping info:"
        '
        'lbl_master_stat_3
        '
        Appearance5.ForeColor = System.Drawing.Color.LightBlue
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance5.TextVAlignAsString = "Middle"
        Me.lbl_master_stat_3.Appearance = Appearance5
        Me.lbl_master_stat_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_master_stat_3.Location = New System.Drawing.Point(4, 23)
        Me.lbl_master_stat_3.Name = "lbl_master_stat_3"
        Me.lbl_master_stat_3.Size = New System.Drawing.Size(77, 18)
        Me.lbl_master_stat_3.TabIndex = 2
        Me.lbl_master_stat_3.Text = "Poruka info:"
        '
        'lbl_master_stat_2
        '
        Appearance6.ForeColor = System.Drawing.Color.LightBlue
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance6.TextVAlignAsString = "Middle"
        Me.lbl_master_stat_2.Appearance = Appearance6
        Me.lbl_master_stat_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_master_stat_2.Location = New System.Drawing.Point(369, 23)
        Me.lbl_master_stat_2.Name = "lbl_master_stat_2"
        Me.lbl_master_stat_2.Size = New System.Drawing.Size(77, 18)
        Me.lbl_master_stat_2.TabIndex = 8
        Me.lbl_master_stat_2.Text = "Helena info:"
        '
        'btn_master_exit
        '
        Me.btn_master_exit.AcceptsFocus = False
        Me.btn_master_exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.Color.PowderBlue
        Appearance8.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance8.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_master_exit.Appearance = Appearance8
        Me.btn_master_exit.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_master_exit.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_master_exit.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_master_exit.Location = New System.Drawing.Point(559, 419)
        Me.btn_master_exit.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_master_exit.Name = "btn_master_exit"
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_master_exit.PressedAppearance = Appearance9
        Me.btn_master_exit.Size = New System.Drawing.Size(167, 45)
        Me.btn_master_exit.TabIndex = 12
        Me.btn_master_exit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_master_debug
        '
        Me.txt_master_debug.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_master_debug.BackColor = System.Drawing.Color.Black
        Me.txt_master_debug.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_master_debug.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_master_debug.ForeColor = System.Drawing.Color.Cyan
        Me.txt_master_debug.Location = New System.Drawing.Point(-1, 104)
        Me.txt_master_debug.Multiline = True
        Me.txt_master_debug.Name = "txt_master_debug"
        Me.txt_master_debug.ReadOnly = True
        Me.txt_master_debug.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_master_debug.Size = New System.Drawing.Size(734, 305)
        Me.txt_master_debug.TabIndex = 6
        Me.txt_master_debug.Text = "Debug text goes here"
        Me.txt_master_debug.WordWrap = False
        '
        'bw_master
        '
        '
        'TimerMaster_Period
        '
        Me.TimerMaster_Period.Interval = 1000
        '
        'lbl_master_update_info
        '
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance7.TextVAlignAsString = "Middle"
        Me.lbl_master_update_info.Appearance = Appearance7
        Me.lbl_master_update_info.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_master_update_info.Location = New System.Drawing.Point(447, 4)
        Me.lbl_master_update_info.Name = "lbl_master_update_info"
        Me.lbl_master_update_info.Size = New System.Drawing.Size(279, 18)
        Me.lbl_master_update_info.TabIndex = 7
        Me.lbl_master_update_info.Text = "x PORUKA UKLJUCENA"
        '
        'UltraLabel2
        '
        Appearance10.ForeColor = System.Drawing.Color.LightBlue
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance10
        Me.UltraLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(369, 4)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(77, 18)
        Me.UltraLabel2.TabIndex = 6
        Me.UltraLabel2.Text = "Update info:"
        '
        'lbl_master_placanje_info
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance11.TextVAlignAsString = "Middle"
        Me.lbl_master_placanje_info.Appearance = Appearance11
        Me.lbl_master_placanje_info.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_master_placanje_info.Location = New System.Drawing.Point(82, 42)
        Me.lbl_master_placanje_info.Name = "lbl_master_placanje_info"
        Me.lbl_master_placanje_info.Size = New System.Drawing.Size(278, 18)
        Me.lbl_master_placanje_info.TabIndex = 5
        Me.lbl_master_placanje_info.Text = "x PORUKA UKLJUCENA"
        '
        'UltraLabel4
        '
        Appearance12.ForeColor = System.Drawing.Color.LightBlue
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance12
        Me.UltraLabel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(4, 42)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(77, 18)
        Me.UltraLabel4.TabIndex = 4
        Me.UltraLabel4.Text = "Placanje info:"
        '
        'lbl_master_licenca_info
        '
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance13.TextVAlignAsString = "Top"
        Me.lbl_master_licenca_info.Appearance = Appearance13
        Me.lbl_master_licenca_info.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_master_licenca_info.Location = New System.Drawing.Point(447, 44)
        Me.lbl_master_licenca_info.Name = "lbl_master_licenca_info"
        Me.lbl_master_licenca_info.Size = New System.Drawing.Size(279, 37)
        Me.lbl_master_licenca_info.TabIndex = 11
        Me.lbl_master_licenca_info.Text = "x PORUKA UKLJUCENA"
        '
        'UltraLabel6
        '
        Appearance14.ForeColor = System.Drawing.Color.LightBlue
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance14
        Me.UltraLabel6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(369, 42)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(77, 18)
        Me.UltraLabel6.TabIndex = 10
        Me.UltraLabel6.Text = "Licenca info:"
        '
        'lbl_master_aktualna_verzija
        '
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance16.TextVAlignAsString = "Middle"
        Me.lbl_master_aktualna_verzija.Appearance = Appearance16
        Me.lbl_master_aktualna_verzija.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_master_aktualna_verzija.Location = New System.Drawing.Point(82, 61)
        Me.lbl_master_aktualna_verzija.Name = "lbl_master_aktualna_verzija"
        Me.lbl_master_aktualna_verzija.Size = New System.Drawing.Size(278, 18)
        Me.lbl_master_aktualna_verzija.TabIndex = 14
        Me.lbl_master_aktualna_verzija.Text = "x 1.1.1."
        '
        'UltraLabel3
        '
        Appearance15.ForeColor = System.Drawing.Color.LightBlue
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance15
        Me.UltraLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(4, 61)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(77, 18)
        Me.UltraLabel3.TabIndex = 13
        Me.UltraLabel3.Text = "Akt. verzija:"
        '
        'lbl_ping_time
        '
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance17.TextVAlignAsString = "Middle"
        Me.lbl_ping_time.Appearance = Appearance17
        Me.lbl_ping_time.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ping_time.Location = New System.Drawing.Point(82, 80)
        Me.lbl_ping_time.Name = "lbl_ping_time"
        Me.lbl_ping_time.Size = New System.Drawing.Size(278, 18)
        Me.lbl_ping_time.TabIndex = 17
        Me.lbl_ping_time.Text = "x 12.12.2020 12:34"
        '
        'UltraLabel5
        '
        Appearance18.ForeColor = System.Drawing.Color.LightBlue
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance18
        Me.UltraLabel5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(4, 80)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(77, 18)
        Me.UltraLabel5.TabIndex = 16
        Me.UltraLabel5.Text = "Ping vrijeme:"
        '
        'frm_Service_Info_MASTER
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(734, 476)
        Me.Controls.Add(Me.lbl_ping_time)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.lbl_master_aktualna_verzija)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.lbl_master_licenca_info)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.lbl_master_placanje_info)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.lbl_master_update_info)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.txt_master_debug)
        Me.Controls.Add(Me.lbl_master_message_info)
        Me.Controls.Add(Me.btn_master_exit)
        Me.Controls.Add(Me.lbl_master_helena_info)
        Me.Controls.Add(Me.lbl_master_ping_info)
        Me.Controls.Add(Me.lbl_master_stat_2)
        Me.Controls.Add(Me.lbl_master_stat_1)
        Me.Controls.Add(Me.lbl_master_stat_3)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Info_MASTER"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BLUE POS MASTER"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_master_message_info As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_master_helena_info As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_master_ping_info As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_master_stat_1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_master_stat_3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_master_stat_2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btn_master_exit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_master_debug As System.Windows.Forms.TextBox
    Friend WithEvents bw_master As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerMaster_Period As System.Windows.Forms.Timer
    Friend WithEvents lbl_master_update_info As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_master_placanje_info As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_master_licenca_info As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_master_aktualna_verzija As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_ping_time As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
End Class
