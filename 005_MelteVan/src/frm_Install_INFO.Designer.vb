<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Install_INFO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Install_INFO))
        Me.picbox_main = New System.Windows.Forms.PictureBox()
        Me.panel_install = New System.Windows.Forms.Panel()
        Me.lbl_install_version = New System.Windows.Forms.Label()
        Me.lbl_install_stat_04 = New System.Windows.Forms.Label()
        Me.lbl_install_reg_ID = New System.Windows.Forms.Label()
        Me.lbl_install_stat_01 = New System.Windows.Forms.Label()
        Me.lbl_install_headline = New System.Windows.Forms.Label()
        Me.lbl_install_program = New System.Windows.Forms.Label()
        Me.btn_browse = New System.Windows.Forms.Button()
        Me.lbl_install_app_folder = New System.Windows.Forms.Label()
        Me.btn_instaliraj = New System.Windows.Forms.Button()
        Me.lbl_install_stat_03 = New System.Windows.Forms.Label()
        Me.lbl_install_stat_02 = New System.Windows.Forms.Label()
        Me.lbl_update_cur_headline = New System.Windows.Forms.Label()
        Me.panel_update_uninstall = New System.Windows.Forms.Panel()
        Me.lbl_update_new_version = New System.Windows.Forms.Label()
        Me.lbl_update_new_stat_04 = New System.Windows.Forms.Label()
        Me.lbl_update_cur_version = New System.Windows.Forms.Label()
        Me.lbl_update_cur_stat_04 = New System.Windows.Forms.Label()
        Me.lbl_update_new_reg_ID = New System.Windows.Forms.Label()
        Me.lbl_update_new_stat_01 = New System.Windows.Forms.Label()
        Me.lbl_update_new_program = New System.Windows.Forms.Label()
        Me.btn_azuriraj = New System.Windows.Forms.Button()
        Me.btn_deinstaliraj = New System.Windows.Forms.Button()
        Me.lbl_update_new_app_folder = New System.Windows.Forms.Label()
        Me.lbl_update_new_stat_03 = New System.Windows.Forms.Label()
        Me.lbl_update_new_stat_02 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl_update_cur_reg_ID = New System.Windows.Forms.Label()
        Me.lbl_update_cur_stat_01 = New System.Windows.Forms.Label()
        Me.lbl_update_cur_program = New System.Windows.Forms.Label()
        Me.lbl_update_cur_app_folder = New System.Windows.Forms.Label()
        Me.lbl_update_cur_stat_03 = New System.Windows.Forms.Label()
        Me.lbl_update_cur_stat_02 = New System.Windows.Forms.Label()
        Me.lbl_update_new_headline = New System.Windows.Forms.Label()
        Me.btn_start_izlaz = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog_Instalacija = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_install.SuspendLayout()
        Me.panel_update_uninstall.SuspendLayout()
        Me.SuspendLayout()
        '
        'picbox_main
        '
        Me.picbox_main.BackColor = System.Drawing.Color.SteelBlue
        Me.picbox_main.Image = CType(resources.GetObject("picbox_main.Image"), System.Drawing.Image)
        Me.picbox_main.Location = New System.Drawing.Point(0, 0)
        Me.picbox_main.Name = "picbox_main"
        Me.picbox_main.Size = New System.Drawing.Size(150, 350)
        Me.picbox_main.TabIndex = 2
        Me.picbox_main.TabStop = False
        '
        'panel_install
        '
        Me.panel_install.Controls.Add(Me.lbl_install_version)
        Me.panel_install.Controls.Add(Me.lbl_install_stat_04)
        Me.panel_install.Controls.Add(Me.lbl_install_reg_ID)
        Me.panel_install.Controls.Add(Me.lbl_install_stat_01)
        Me.panel_install.Controls.Add(Me.lbl_install_headline)
        Me.panel_install.Controls.Add(Me.lbl_install_program)
        Me.panel_install.Controls.Add(Me.btn_browse)
        Me.panel_install.Controls.Add(Me.lbl_install_app_folder)
        Me.panel_install.Controls.Add(Me.btn_instaliraj)
        Me.panel_install.Controls.Add(Me.lbl_install_stat_03)
        Me.panel_install.Controls.Add(Me.lbl_install_stat_02)
        Me.panel_install.Location = New System.Drawing.Point(152, 6)
        Me.panel_install.Name = "panel_install"
        Me.panel_install.Size = New System.Drawing.Size(410, 285)
        Me.panel_install.TabIndex = 0
        '
        'lbl_install_version
        '
        Me.lbl_install_version.AutoEllipsis = True
        Me.lbl_install_version.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_install_version.ForeColor = System.Drawing.Color.Black
        Me.lbl_install_version.Location = New System.Drawing.Point(92, 65)
        Me.lbl_install_version.Name = "lbl_install_version"
        Me.lbl_install_version.Size = New System.Drawing.Size(316, 14)
        Me.lbl_install_version.TabIndex = 6
        Me.lbl_install_version.Text = "Text goes here"
        '
        'lbl_install_stat_04
        '
        Me.lbl_install_stat_04.AutoEllipsis = True
        Me.lbl_install_stat_04.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_install_stat_04.ForeColor = System.Drawing.Color.Gray
        Me.lbl_install_stat_04.Location = New System.Drawing.Point(13, 65)
        Me.lbl_install_stat_04.Name = "lbl_install_stat_04"
        Me.lbl_install_stat_04.Size = New System.Drawing.Size(78, 14)
        Me.lbl_install_stat_04.TabIndex = 5
        Me.lbl_install_stat_04.Text = "Verzija:"
        '
        'lbl_install_reg_ID
        '
        Me.lbl_install_reg_ID.AutoEllipsis = True
        Me.lbl_install_reg_ID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_install_reg_ID.ForeColor = System.Drawing.Color.Black
        Me.lbl_install_reg_ID.Location = New System.Drawing.Point(92, 35)
        Me.lbl_install_reg_ID.Name = "lbl_install_reg_ID"
        Me.lbl_install_reg_ID.Size = New System.Drawing.Size(316, 14)
        Me.lbl_install_reg_ID.TabIndex = 2
        Me.lbl_install_reg_ID.Text = "Text goes here"
        '
        'lbl_install_stat_01
        '
        Me.lbl_install_stat_01.AutoEllipsis = True
        Me.lbl_install_stat_01.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_install_stat_01.ForeColor = System.Drawing.Color.Gray
        Me.lbl_install_stat_01.Location = New System.Drawing.Point(13, 35)
        Me.lbl_install_stat_01.Name = "lbl_install_stat_01"
        Me.lbl_install_stat_01.Size = New System.Drawing.Size(78, 14)
        Me.lbl_install_stat_01.TabIndex = 1
        Me.lbl_install_stat_01.Text = "Reg.ID:"
        '
        'lbl_install_headline
        '
        Me.lbl_install_headline.AutoEllipsis = True
        Me.lbl_install_headline.BackColor = System.Drawing.Color.Black
        Me.lbl_install_headline.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_install_headline.ForeColor = System.Drawing.Color.White
        Me.lbl_install_headline.Location = New System.Drawing.Point(4, 4)
        Me.lbl_install_headline.Name = "lbl_install_headline"
        Me.lbl_install_headline.Size = New System.Drawing.Size(404, 18)
        Me.lbl_install_headline.TabIndex = 0
        Me.lbl_install_headline.Text = "INSTALACIJA BLUE POS PROGRAMA"
        Me.lbl_install_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_install_program
        '
        Me.lbl_install_program.AutoEllipsis = True
        Me.lbl_install_program.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_install_program.ForeColor = System.Drawing.Color.Black
        Me.lbl_install_program.Location = New System.Drawing.Point(92, 50)
        Me.lbl_install_program.Name = "lbl_install_program"
        Me.lbl_install_program.Size = New System.Drawing.Size(316, 14)
        Me.lbl_install_program.TabIndex = 4
        Me.lbl_install_program.Text = "Text goes here"
        '
        'btn_browse
        '
        Me.btn_browse.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_browse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_browse.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.btn_browse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_browse.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_browse.ForeColor = System.Drawing.Color.White
        Me.btn_browse.Location = New System.Drawing.Point(374, 80)
        Me.btn_browse.Name = "btn_browse"
        Me.btn_browse.Size = New System.Drawing.Size(30, 26)
        Me.btn_browse.TabIndex = 9
        Me.btn_browse.Text = "..."
        Me.btn_browse.UseVisualStyleBackColor = False
        '
        'lbl_install_app_folder
        '
        Me.lbl_install_app_folder.AutoEllipsis = True
        Me.lbl_install_app_folder.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_install_app_folder.ForeColor = System.Drawing.Color.Black
        Me.lbl_install_app_folder.Location = New System.Drawing.Point(92, 80)
        Me.lbl_install_app_folder.Name = "lbl_install_app_folder"
        Me.lbl_install_app_folder.Size = New System.Drawing.Size(274, 87)
        Me.lbl_install_app_folder.TabIndex = 8
        Me.lbl_install_app_folder.Text = "Text goes here"
        '
        'btn_instaliraj
        '
        Me.btn_instaliraj.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_instaliraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_instaliraj.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.btn_instaliraj.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_instaliraj.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_instaliraj.ForeColor = System.Drawing.Color.White
        Me.btn_instaliraj.Location = New System.Drawing.Point(301, 252)
        Me.btn_instaliraj.Name = "btn_instaliraj"
        Me.btn_instaliraj.Size = New System.Drawing.Size(103, 26)
        Me.btn_instaliraj.TabIndex = 10
        Me.btn_instaliraj.Text = "INSTALIRAJ"
        Me.btn_instaliraj.UseVisualStyleBackColor = False
        '
        'lbl_install_stat_03
        '
        Me.lbl_install_stat_03.AutoEllipsis = True
        Me.lbl_install_stat_03.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_install_stat_03.ForeColor = System.Drawing.Color.Gray
        Me.lbl_install_stat_03.Location = New System.Drawing.Point(13, 80)
        Me.lbl_install_stat_03.Name = "lbl_install_stat_03"
        Me.lbl_install_stat_03.Size = New System.Drawing.Size(78, 14)
        Me.lbl_install_stat_03.TabIndex = 7
        Me.lbl_install_stat_03.Text = "App. folder:"
        '
        'lbl_install_stat_02
        '
        Me.lbl_install_stat_02.AutoEllipsis = True
        Me.lbl_install_stat_02.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_install_stat_02.ForeColor = System.Drawing.Color.Gray
        Me.lbl_install_stat_02.Location = New System.Drawing.Point(13, 50)
        Me.lbl_install_stat_02.Name = "lbl_install_stat_02"
        Me.lbl_install_stat_02.Size = New System.Drawing.Size(78, 14)
        Me.lbl_install_stat_02.TabIndex = 3
        Me.lbl_install_stat_02.Text = "Program:"
        '
        'lbl_update_cur_headline
        '
        Me.lbl_update_cur_headline.AutoEllipsis = True
        Me.lbl_update_cur_headline.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_cur_headline.ForeColor = System.Drawing.Color.Black
        Me.lbl_update_cur_headline.Location = New System.Drawing.Point(4, 141)
        Me.lbl_update_cur_headline.Name = "lbl_update_cur_headline"
        Me.lbl_update_cur_headline.Size = New System.Drawing.Size(404, 18)
        Me.lbl_update_cur_headline.TabIndex = 10
        Me.lbl_update_cur_headline.Text = "NOVA VERZIJA BLUE POS PROGRAMA"
        Me.lbl_update_cur_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panel_update_uninstall
        '
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_new_version)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_new_stat_04)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_cur_version)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_cur_stat_04)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_new_reg_ID)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_new_stat_01)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_new_program)
        Me.panel_update_uninstall.Controls.Add(Me.btn_azuriraj)
        Me.panel_update_uninstall.Controls.Add(Me.btn_deinstaliraj)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_new_app_folder)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_new_stat_03)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_new_stat_02)
        Me.panel_update_uninstall.Controls.Add(Me.Label10)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_cur_reg_ID)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_cur_stat_01)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_cur_program)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_cur_headline)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_cur_app_folder)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_cur_stat_03)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_cur_stat_02)
        Me.panel_update_uninstall.Controls.Add(Me.lbl_update_new_headline)
        Me.panel_update_uninstall.Location = New System.Drawing.Point(568, 6)
        Me.panel_update_uninstall.Name = "panel_update_uninstall"
        Me.panel_update_uninstall.Size = New System.Drawing.Size(410, 285)
        Me.panel_update_uninstall.TabIndex = 1
        '
        'lbl_update_new_version
        '
        Me.lbl_update_new_version.AutoEllipsis = True
        Me.lbl_update_new_version.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_new_version.ForeColor = System.Drawing.Color.Black
        Me.lbl_update_new_version.Location = New System.Drawing.Point(92, 190)
        Me.lbl_update_new_version.Name = "lbl_update_new_version"
        Me.lbl_update_new_version.Size = New System.Drawing.Size(316, 14)
        Me.lbl_update_new_version.TabIndex = 16
        Me.lbl_update_new_version.Text = "Text goes here"
        '
        'lbl_update_new_stat_04
        '
        Me.lbl_update_new_stat_04.AutoEllipsis = True
        Me.lbl_update_new_stat_04.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_new_stat_04.ForeColor = System.Drawing.Color.Gray
        Me.lbl_update_new_stat_04.Location = New System.Drawing.Point(13, 190)
        Me.lbl_update_new_stat_04.Name = "lbl_update_new_stat_04"
        Me.lbl_update_new_stat_04.Size = New System.Drawing.Size(78, 14)
        Me.lbl_update_new_stat_04.TabIndex = 15
        Me.lbl_update_new_stat_04.Text = "Verzija:"
        '
        'lbl_update_cur_version
        '
        Me.lbl_update_cur_version.AutoEllipsis = True
        Me.lbl_update_cur_version.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_cur_version.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_update_cur_version.Location = New System.Drawing.Point(92, 82)
        Me.lbl_update_cur_version.Name = "lbl_update_cur_version"
        Me.lbl_update_cur_version.Size = New System.Drawing.Size(316, 14)
        Me.lbl_update_cur_version.TabIndex = 7
        Me.lbl_update_cur_version.Text = "Text goes here"
        '
        'lbl_update_cur_stat_04
        '
        Me.lbl_update_cur_stat_04.AutoEllipsis = True
        Me.lbl_update_cur_stat_04.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_cur_stat_04.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_update_cur_stat_04.Location = New System.Drawing.Point(13, 82)
        Me.lbl_update_cur_stat_04.Name = "lbl_update_cur_stat_04"
        Me.lbl_update_cur_stat_04.Size = New System.Drawing.Size(78, 14)
        Me.lbl_update_cur_stat_04.TabIndex = 6
        Me.lbl_update_cur_stat_04.Text = "Verzija:"
        '
        'lbl_update_new_reg_ID
        '
        Me.lbl_update_new_reg_ID.AutoEllipsis = True
        Me.lbl_update_new_reg_ID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_new_reg_ID.ForeColor = System.Drawing.Color.Black
        Me.lbl_update_new_reg_ID.Location = New System.Drawing.Point(92, 160)
        Me.lbl_update_new_reg_ID.Name = "lbl_update_new_reg_ID"
        Me.lbl_update_new_reg_ID.Size = New System.Drawing.Size(316, 14)
        Me.lbl_update_new_reg_ID.TabIndex = 12
        Me.lbl_update_new_reg_ID.Text = "Text goes here"
        '
        'lbl_update_new_stat_01
        '
        Me.lbl_update_new_stat_01.AutoEllipsis = True
        Me.lbl_update_new_stat_01.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_new_stat_01.ForeColor = System.Drawing.Color.Gray
        Me.lbl_update_new_stat_01.Location = New System.Drawing.Point(13, 160)
        Me.lbl_update_new_stat_01.Name = "lbl_update_new_stat_01"
        Me.lbl_update_new_stat_01.Size = New System.Drawing.Size(78, 14)
        Me.lbl_update_new_stat_01.TabIndex = 11
        Me.lbl_update_new_stat_01.Text = "Reg.ID:"
        '
        'lbl_update_new_program
        '
        Me.lbl_update_new_program.AutoEllipsis = True
        Me.lbl_update_new_program.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_new_program.ForeColor = System.Drawing.Color.Black
        Me.lbl_update_new_program.Location = New System.Drawing.Point(92, 175)
        Me.lbl_update_new_program.Name = "lbl_update_new_program"
        Me.lbl_update_new_program.Size = New System.Drawing.Size(316, 14)
        Me.lbl_update_new_program.TabIndex = 14
        Me.lbl_update_new_program.Text = "Text goes here"
        '
        'btn_azuriraj
        '
        Me.btn_azuriraj.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_azuriraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_azuriraj.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.btn_azuriraj.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_azuriraj.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_azuriraj.ForeColor = System.Drawing.Color.White
        Me.btn_azuriraj.Location = New System.Drawing.Point(192, 252)
        Me.btn_azuriraj.Name = "btn_azuriraj"
        Me.btn_azuriraj.Size = New System.Drawing.Size(103, 26)
        Me.btn_azuriraj.TabIndex = 19
        Me.btn_azuriraj.Text = "AŽURIRAJ"
        Me.btn_azuriraj.UseVisualStyleBackColor = False
        '
        'btn_deinstaliraj
        '
        Me.btn_deinstaliraj.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_deinstaliraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_deinstaliraj.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.btn_deinstaliraj.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_deinstaliraj.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_deinstaliraj.ForeColor = System.Drawing.Color.White
        Me.btn_deinstaliraj.Location = New System.Drawing.Point(301, 252)
        Me.btn_deinstaliraj.Name = "btn_deinstaliraj"
        Me.btn_deinstaliraj.Size = New System.Drawing.Size(103, 26)
        Me.btn_deinstaliraj.TabIndex = 20
        Me.btn_deinstaliraj.Text = "DEINSTALIRAJ"
        Me.btn_deinstaliraj.UseVisualStyleBackColor = False
        '
        'lbl_update_new_app_folder
        '
        Me.lbl_update_new_app_folder.AutoEllipsis = True
        Me.lbl_update_new_app_folder.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_new_app_folder.ForeColor = System.Drawing.Color.Black
        Me.lbl_update_new_app_folder.Location = New System.Drawing.Point(92, 205)
        Me.lbl_update_new_app_folder.Name = "lbl_update_new_app_folder"
        Me.lbl_update_new_app_folder.Size = New System.Drawing.Size(316, 42)
        Me.lbl_update_new_app_folder.TabIndex = 18
        Me.lbl_update_new_app_folder.Text = "Text goes here"
        '
        'lbl_update_new_stat_03
        '
        Me.lbl_update_new_stat_03.AutoEllipsis = True
        Me.lbl_update_new_stat_03.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_new_stat_03.ForeColor = System.Drawing.Color.Gray
        Me.lbl_update_new_stat_03.Location = New System.Drawing.Point(13, 205)
        Me.lbl_update_new_stat_03.Name = "lbl_update_new_stat_03"
        Me.lbl_update_new_stat_03.Size = New System.Drawing.Size(78, 14)
        Me.lbl_update_new_stat_03.TabIndex = 17
        Me.lbl_update_new_stat_03.Text = "App. folder:"
        '
        'lbl_update_new_stat_02
        '
        Me.lbl_update_new_stat_02.AutoEllipsis = True
        Me.lbl_update_new_stat_02.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_new_stat_02.ForeColor = System.Drawing.Color.Gray
        Me.lbl_update_new_stat_02.Location = New System.Drawing.Point(13, 175)
        Me.lbl_update_new_stat_02.Name = "lbl_update_new_stat_02"
        Me.lbl_update_new_stat_02.Size = New System.Drawing.Size(78, 14)
        Me.lbl_update_new_stat_02.TabIndex = 13
        Me.lbl_update_new_stat_02.Text = "Program:"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(4, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(404, 18)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "AŽURIRANJE BLUE POS PROGRAMA"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_update_cur_reg_ID
        '
        Me.lbl_update_cur_reg_ID.AutoEllipsis = True
        Me.lbl_update_cur_reg_ID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_cur_reg_ID.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_update_cur_reg_ID.Location = New System.Drawing.Point(92, 52)
        Me.lbl_update_cur_reg_ID.Name = "lbl_update_cur_reg_ID"
        Me.lbl_update_cur_reg_ID.Size = New System.Drawing.Size(316, 14)
        Me.lbl_update_cur_reg_ID.TabIndex = 3
        Me.lbl_update_cur_reg_ID.Text = "Text goes here"
        '
        'lbl_update_cur_stat_01
        '
        Me.lbl_update_cur_stat_01.AutoEllipsis = True
        Me.lbl_update_cur_stat_01.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_cur_stat_01.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_update_cur_stat_01.Location = New System.Drawing.Point(13, 52)
        Me.lbl_update_cur_stat_01.Name = "lbl_update_cur_stat_01"
        Me.lbl_update_cur_stat_01.Size = New System.Drawing.Size(78, 14)
        Me.lbl_update_cur_stat_01.TabIndex = 2
        Me.lbl_update_cur_stat_01.Text = "Reg.ID:"
        '
        'lbl_update_cur_program
        '
        Me.lbl_update_cur_program.AutoEllipsis = True
        Me.lbl_update_cur_program.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_cur_program.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_update_cur_program.Location = New System.Drawing.Point(92, 67)
        Me.lbl_update_cur_program.Name = "lbl_update_cur_program"
        Me.lbl_update_cur_program.Size = New System.Drawing.Size(316, 14)
        Me.lbl_update_cur_program.TabIndex = 5
        Me.lbl_update_cur_program.Text = "Text goes here"
        '
        'lbl_update_cur_app_folder
        '
        Me.lbl_update_cur_app_folder.AutoEllipsis = True
        Me.lbl_update_cur_app_folder.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_cur_app_folder.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_update_cur_app_folder.Location = New System.Drawing.Point(92, 97)
        Me.lbl_update_cur_app_folder.Name = "lbl_update_cur_app_folder"
        Me.lbl_update_cur_app_folder.Size = New System.Drawing.Size(316, 42)
        Me.lbl_update_cur_app_folder.TabIndex = 9
        Me.lbl_update_cur_app_folder.Text = "Text goes here"
        '
        'lbl_update_cur_stat_03
        '
        Me.lbl_update_cur_stat_03.AutoEllipsis = True
        Me.lbl_update_cur_stat_03.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_cur_stat_03.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_update_cur_stat_03.Location = New System.Drawing.Point(13, 97)
        Me.lbl_update_cur_stat_03.Name = "lbl_update_cur_stat_03"
        Me.lbl_update_cur_stat_03.Size = New System.Drawing.Size(78, 14)
        Me.lbl_update_cur_stat_03.TabIndex = 8
        Me.lbl_update_cur_stat_03.Text = "App. folder:"
        '
        'lbl_update_cur_stat_02
        '
        Me.lbl_update_cur_stat_02.AutoEllipsis = True
        Me.lbl_update_cur_stat_02.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_cur_stat_02.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_update_cur_stat_02.Location = New System.Drawing.Point(13, 67)
        Me.lbl_update_cur_stat_02.Name = "lbl_update_cur_stat_02"
        Me.lbl_update_cur_stat_02.Size = New System.Drawing.Size(78, 14)
        Me.lbl_update_cur_stat_02.TabIndex = 4
        Me.lbl_update_cur_stat_02.Text = "Program:"
        '
        'lbl_update_new_headline
        '
        Me.lbl_update_new_headline.AutoEllipsis = True
        Me.lbl_update_new_headline.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_update_new_headline.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_update_new_headline.Location = New System.Drawing.Point(4, 33)
        Me.lbl_update_new_headline.Name = "lbl_update_new_headline"
        Me.lbl_update_new_headline.Size = New System.Drawing.Size(404, 18)
        Me.lbl_update_new_headline.TabIndex = 1
        Me.lbl_update_new_headline.Text = "INSTALIRANA VERZIJA BLUE POS PROGRAMA"
        Me.lbl_update_new_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_start_izlaz
        '
        Me.btn_start_izlaz.BackColor = System.Drawing.Color.Maroon
        Me.btn_start_izlaz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_start_izlaz.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.btn_start_izlaz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_start_izlaz.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_start_izlaz.ForeColor = System.Drawing.Color.White
        Me.btn_start_izlaz.Location = New System.Drawing.Point(453, 299)
        Me.btn_start_izlaz.Name = "btn_start_izlaz"
        Me.btn_start_izlaz.Size = New System.Drawing.Size(103, 26)
        Me.btn_start_izlaz.TabIndex = 2
        Me.btn_start_izlaz.Text = "IZLAZ"
        Me.btn_start_izlaz.UseVisualStyleBackColor = False
        '
        'frm_Install_INFO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(981, 333)
        Me.Controls.Add(Me.btn_start_izlaz)
        Me.Controls.Add(Me.panel_update_uninstall)
        Me.Controls.Add(Me.panel_install)
        Me.Controls.Add(Me.picbox_main)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Install_INFO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BLUE POS INSTALACIJA"
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_install.ResumeLayout(False)
        Me.panel_update_uninstall.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picbox_main As System.Windows.Forms.PictureBox
    Friend WithEvents panel_install As System.Windows.Forms.Panel
    Friend WithEvents btn_browse As System.Windows.Forms.Button
    Friend WithEvents lbl_update_cur_headline As System.Windows.Forms.Label
    Friend WithEvents panel_update_uninstall As System.Windows.Forms.Panel
    Friend WithEvents lbl_update_new_headline As System.Windows.Forms.Label
    Friend WithEvents btn_start_izlaz As System.Windows.Forms.Button
    Friend WithEvents btn_instaliraj As System.Windows.Forms.Button
    Friend WithEvents btn_deinstaliraj As System.Windows.Forms.Button
    Friend WithEvents btn_azuriraj As System.Windows.Forms.Button
    Friend WithEvents lbl_install_headline As System.Windows.Forms.Label
    Friend WithEvents lbl_update_new_reg_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_update_new_stat_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_update_new_program As System.Windows.Forms.Label
    Friend WithEvents lbl_update_new_app_folder As System.Windows.Forms.Label
    Friend WithEvents lbl_update_new_stat_03 As System.Windows.Forms.Label
    Friend WithEvents lbl_update_new_stat_02 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_update_cur_reg_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_update_cur_stat_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_update_cur_program As System.Windows.Forms.Label
    Friend WithEvents lbl_update_cur_app_folder As System.Windows.Forms.Label
    Friend WithEvents lbl_update_cur_stat_03 As System.Windows.Forms.Label
    Friend WithEvents lbl_update_cur_stat_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_install_reg_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_install_stat_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_install_program As System.Windows.Forms.Label
    Friend WithEvents lbl_install_app_folder As System.Windows.Forms.Label
    Friend WithEvents lbl_install_stat_03 As System.Windows.Forms.Label
    Friend WithEvents lbl_install_stat_02 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog_Instalacija As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lbl_update_new_version As System.Windows.Forms.Label
    Friend WithEvents lbl_update_new_stat_04 As System.Windows.Forms.Label
    Friend WithEvents lbl_update_cur_version As System.Windows.Forms.Label
    Friend WithEvents lbl_update_cur_stat_04 As System.Windows.Forms.Label
    Friend WithEvents lbl_install_version As System.Windows.Forms.Label
    Friend WithEvents lbl_install_stat_04 As System.Windows.Forms.Label
End Class
