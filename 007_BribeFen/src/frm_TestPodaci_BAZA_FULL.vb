Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_TestPodaci_BAZA_FULL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public, so the code that opens this form can set the parent reference before showing it.
    ''' </summary>
    Public Frm_Parent As frm_pub_M_A_I_N

    'RANDOM NR GENERATOR

    'COUNTER POLICZKA
    Private IsCanceled As Boolean
    ''' <summary>
    ''' Public and starting at 0 until assigned, so other code holding this form instance can read
    ''' it.
    ''' </summary>
    Public ErrorNr As Integer

    'MAIN PROGRES STATUS

#Region "DATA TABLES"

    'GLOBAL DATA
    Private Dtable_KASE As DataTable
    ''' <summary>
    ''' Every DataTable field here starts as Nothing and must be assigned before its rows or columns
    ''' are read, or a NullReferenceException results.
    ''' </summary>
    Private Dtable_GRUPE_PDV As DataTable
    Private Dtable_GRUPE_ARTIKALA As DataTable
    Private Dtable_GRUPE_TOUCH_SCREEN As DataTable
    Private Dtable_MJESTA_OTPREME As DataTable

    'MAGACIN DATA
    Private Dtable_DJELATNICI As DataTable
    Private Dtable_TVRTKE As DataTable
    Private Dtable_DOBAVLJACI As DataTable
    Private Dtable_NARUCITELJI As DataTable
    Private Dtable_ARTIKLI As DataTable
    Private Dtable_GRUPE_TOUCH_SCREEN_ARTIKLI As DataTable

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' InitializeComponent never assigns components, so it stays Nothing here; without this
        ' check Dispose would throw a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container also disposes each component that was added to it.
            components.Dispose()
        End If
        ' The base Dispose must run even when disposing is False, so the form's window handle and
        ' its child controls are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_TestPodaci_BAZA_FULL))
        Me.ProgressBarMain = New System.Windows.Forms.ProgressBar
        Me.btn_START = New System.Windows.Forms.Button
        Me.btn_EXIT = New System.Windows.Forms.Button
        Me.lbl_progress_main = New System.Windows.Forms.Label
        Me.lbl_progress_percent = New System.Windows.Forms.Label
        Me.bw_main = New System.ComponentModel.BackgroundWorker
        Me.lbl_progress_header = New System.Windows.Forms.Label
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.Label_header = New System.Windows.Forms.Label
        Me.lbl_stat_KASE = New System.Windows.Forms.Label
        Me.lbl_stat_GRUPE_PDV = New System.Windows.Forms.Label
        Me.lbl_stat_GRUPE_ARTIKALA = New System.Windows.Forms.Label
        Me.lbl_stat_UDALJENE_LOK = New System.Windows.Forms.Label
        Me.lbl_stat_GRUPE_TOUCH = New System.Windows.Forms.Label
        Me.lbl_stat_ARTIKLI = New System.Windows.Forms.Label
        Me.lbl_stat_OSOBE = New System.Windows.Forms.Label
        Me.lbl_stat_DOBAVLJACI = New System.Windows.Forms.Label
        Me.lbl_stat_TVRTKE = New System.Windows.Forms.Label
        Me.lbl_stat_DJELATNICI = New System.Windows.Forms.Label
        Me.lbl_stat_TOUCH_ARTIKLI = New System.Windows.Forms.Label
        Me.lbl_progress_STAT = New System.Windows.Forms.Label
        Me.lbl_description = New System.Windows.Forms.Label
        Me.lbl_stat_POCETNO_STANJE = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ProgressBarMain
        '
        Me.ProgressBarMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ProgressBarMain.Location = New System.Drawing.Point(7, 416)
        Me.ProgressBarMain.Name = "ProgressBarMain"
        Me.ProgressBarMain.Size = New System.Drawing.Size(676, 23)
        Me.ProgressBarMain.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarMain.TabIndex = 16
        Me.ProgressBarMain.Value = 67
        '
        'btn_START
        '
        Me.btn_START.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_START.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_START.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_START.ForeColor = System.Drawing.Color.White
        Me.btn_START.Location = New System.Drawing.Point(500, 448)
        Me.btn_START.Name = "btn_START"
        Me.btn_START.Size = New System.Drawing.Size(75, 23)
        Me.btn_START.TabIndex = 18
        Me.btn_START.Text = "START"
        Me.btn_START.UseVisualStyleBackColor = False
        '
        'btn_EXIT
        '
        Me.btn_EXIT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_EXIT.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_EXIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_EXIT.ForeColor = System.Drawing.Color.White
        Me.btn_EXIT.Location = New System.Drawing.Point(608, 448)
        Me.btn_EXIT.Name = "btn_EXIT"
        Me.btn_EXIT.Size = New System.Drawing.Size(75, 23)
        Me.btn_EXIT.TabIndex = 20
        Me.btn_EXIT.Text = "Izlaz"
        Me.btn_EXIT.UseVisualStyleBackColor = False
        '
        'lbl_progress_main
        '
        Me.lbl_progress_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_progress_main.AutoEllipsis = True
        Me.lbl_progress_main.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_main.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_progress_main.Location = New System.Drawing.Point(8, 387)
        Me.lbl_progress_main.Name = "lbl_progress_main"
        Me.lbl_progress_main.Size = New System.Drawing.Size(552, 26)
        Me.lbl_progress_main.TabIndex = 15
        Me.lbl_progress_main.Text = "Label1"
        Me.lbl_progress_main.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_progress_percent
        '
        Me.lbl_progress_percent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_progress_percent.AutoEllipsis = True
        Me.lbl_progress_percent.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_percent.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_progress_percent.Location = New System.Drawing.Point(562, 387)
        Me.lbl_progress_percent.Name = "lbl_progress_percent"
        Me.lbl_progress_percent.Size = New System.Drawing.Size(121, 26)
        Me.lbl_progress_percent.TabIndex = 17
        Me.lbl_progress_percent.Text = "3456/7896"
        Me.lbl_progress_percent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bw_main
        '
        '
        'lbl_progress_header
        '
        Me.lbl_progress_header.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_progress_header.AutoEllipsis = True
        Me.lbl_progress_header.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_header.ForeColor = System.Drawing.Color.Black
        Me.lbl_progress_header.Location = New System.Drawing.Point(8, 352)
        Me.lbl_progress_header.Name = "lbl_progress_header"
        Me.lbl_progress_header.Size = New System.Drawing.Size(675, 34)
        Me.lbl_progress_header.TabIndex = 14
        Me.lbl_progress_header.Text = "Label1"
        Me.lbl_progress_header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.ForeColor = System.Drawing.Color.White
        Me.btn_cancel.Location = New System.Drawing.Point(581, 448)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(102, 23)
        Me.btn_cancel.TabIndex = 19
        Me.btn_cancel.Text = "ODUSTANI"
        Me.btn_cancel.UseVisualStyleBackColor = False
        '
        'Label_header
        '
        Me.Label_header.Font = New System.Drawing.Font("Courier New", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_header.Location = New System.Drawing.Point(249, 5)
        Me.Label_header.Name = "Label_header"
        Me.Label_header.Size = New System.Drawing.Size(434, 134)
        Me.Label_header.TabIndex = 11
        Me.Label_header.Text = "Kreiranje testne baze podataka"
        Me.Label_header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_KASE
        '
        Me.lbl_stat_KASE.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_KASE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_KASE.Location = New System.Drawing.Point(7, 5)
        Me.lbl_stat_KASE.Name = "lbl_stat_KASE"
        Me.lbl_stat_KASE.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_KASE.TabIndex = 0
        Me.lbl_stat_KASE.Text = "xKASE"
        Me.lbl_stat_KASE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_GRUPE_PDV
        '
        Me.lbl_stat_GRUPE_PDV.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_GRUPE_PDV.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_GRUPE_PDV.Location = New System.Drawing.Point(7, 28)
        Me.lbl_stat_GRUPE_PDV.Name = "lbl_stat_GRUPE_PDV"
        Me.lbl_stat_GRUPE_PDV.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_GRUPE_PDV.TabIndex = 1
        Me.lbl_stat_GRUPE_PDV.Text = "xPDV GRUPE"
        Me.lbl_stat_GRUPE_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_GRUPE_ARTIKALA
        '
        Me.lbl_stat_GRUPE_ARTIKALA.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_GRUPE_ARTIKALA.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_GRUPE_ARTIKALA.Location = New System.Drawing.Point(7, 51)
        Me.lbl_stat_GRUPE_ARTIKALA.Name = "lbl_stat_GRUPE_ARTIKALA"
        Me.lbl_stat_GRUPE_ARTIKALA.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_GRUPE_ARTIKALA.TabIndex = 2
        Me.lbl_stat_GRUPE_ARTIKALA.Text = "xGR. ARTIKALA"
        Me.lbl_stat_GRUPE_ARTIKALA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_UDALJENE_LOK
        '
        Me.lbl_stat_UDALJENE_LOK.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_UDALJENE_LOK.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_UDALJENE_LOK.Location = New System.Drawing.Point(7, 97)
        Me.lbl_stat_UDALJENE_LOK.Name = "lbl_stat_UDALJENE_LOK"
        Me.lbl_stat_UDALJENE_LOK.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_UDALJENE_LOK.TabIndex = 4
        Me.lbl_stat_UDALJENE_LOK.Text = "xUDALJENE LOK."
        Me.lbl_stat_UDALJENE_LOK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_GRUPE_TOUCH
        '
        Me.lbl_stat_GRUPE_TOUCH.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_GRUPE_TOUCH.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_GRUPE_TOUCH.Location = New System.Drawing.Point(7, 74)
        Me.lbl_stat_GRUPE_TOUCH.Name = "lbl_stat_GRUPE_TOUCH"
        Me.lbl_stat_GRUPE_TOUCH.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_GRUPE_TOUCH.TabIndex = 3
        Me.lbl_stat_GRUPE_TOUCH.Text = "xGR.TOUCH"
        Me.lbl_stat_GRUPE_TOUCH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_ARTIKLI
        '
        Me.lbl_stat_ARTIKLI.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_ARTIKLI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_ARTIKLI.Location = New System.Drawing.Point(7, 212)
        Me.lbl_stat_ARTIKLI.Name = "lbl_stat_ARTIKLI"
        Me.lbl_stat_ARTIKLI.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_ARTIKLI.TabIndex = 9
        Me.lbl_stat_ARTIKLI.Text = "xARTIKLI"
        Me.lbl_stat_ARTIKLI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_OSOBE
        '
        Me.lbl_stat_OSOBE.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_OSOBE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_OSOBE.Location = New System.Drawing.Point(7, 189)
        Me.lbl_stat_OSOBE.Name = "lbl_stat_OSOBE"
        Me.lbl_stat_OSOBE.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_OSOBE.TabIndex = 8
        Me.lbl_stat_OSOBE.Text = "xOSOBE"
        Me.lbl_stat_OSOBE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_DOBAVLJACI
        '
        Me.lbl_stat_DOBAVLJACI.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_DOBAVLJACI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_DOBAVLJACI.Location = New System.Drawing.Point(7, 166)
        Me.lbl_stat_DOBAVLJACI.Name = "lbl_stat_DOBAVLJACI"
        Me.lbl_stat_DOBAVLJACI.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_DOBAVLJACI.TabIndex = 7
        Me.lbl_stat_DOBAVLJACI.Text = "xDOBAVLJAČI"
        Me.lbl_stat_DOBAVLJACI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_TVRTKE
        '
        Me.lbl_stat_TVRTKE.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_TVRTKE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_TVRTKE.Location = New System.Drawing.Point(7, 143)
        Me.lbl_stat_TVRTKE.Name = "lbl_stat_TVRTKE"
        Me.lbl_stat_TVRTKE.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_TVRTKE.TabIndex = 6
        Me.lbl_stat_TVRTKE.Text = "xTVRTKE"
        Me.lbl_stat_TVRTKE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_DJELATNICI
        '
        Me.lbl_stat_DJELATNICI.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_DJELATNICI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_DJELATNICI.Location = New System.Drawing.Point(7, 120)
        Me.lbl_stat_DJELATNICI.Name = "lbl_stat_DJELATNICI"
        Me.lbl_stat_DJELATNICI.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_DJELATNICI.TabIndex = 5
        Me.lbl_stat_DJELATNICI.Text = "xDJELATNICI"
        Me.lbl_stat_DJELATNICI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_TOUCH_ARTIKLI
        '
        Me.lbl_stat_TOUCH_ARTIKLI.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_TOUCH_ARTIKLI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_TOUCH_ARTIKLI.Location = New System.Drawing.Point(7, 235)
        Me.lbl_stat_TOUCH_ARTIKLI.Name = "lbl_stat_TOUCH_ARTIKLI"
        Me.lbl_stat_TOUCH_ARTIKLI.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_TOUCH_ARTIKLI.TabIndex = 10
        Me.lbl_stat_TOUCH_ARTIKLI.Text = "xTOUCH ARTIKLI"
        Me.lbl_stat_TOUCH_ARTIKLI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_progress_STAT
        '
        Me.lbl_progress_STAT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_progress_STAT.Font = New System.Drawing.Font("Courier New", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_STAT.ForeColor = System.Drawing.Color.Red
        Me.lbl_progress_STAT.Location = New System.Drawing.Point(8, 311)
        Me.lbl_progress_STAT.Name = "lbl_progress_STAT"
        Me.lbl_progress_STAT.Size = New System.Drawing.Size(675, 40)
        Me.lbl_progress_STAT.TabIndex = 13
        Me.lbl_progress_STAT.Text = "KREIRANJE BAZE PODATAKA U TIJEKU..."
        Me.lbl_progress_STAT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.Blue
        Me.lbl_description.Location = New System.Drawing.Point(250, 141)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(433, 117)
        Me.lbl_description.TabIndex = 12
        Me.lbl_description.Text = resources.GetString("lbl_description.Text")
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_POCETNO_STANJE
        '
        Me.lbl_stat_POCETNO_STANJE.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_POCETNO_STANJE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_POCETNO_STANJE.Location = New System.Drawing.Point(7, 258)
        Me.lbl_stat_POCETNO_STANJE.Name = "lbl_stat_POCETNO_STANJE"
        Me.lbl_stat_POCETNO_STANJE.Size = New System.Drawing.Size(240, 22)
        Me.lbl_stat_POCETNO_STANJE.TabIndex = 21
        Me.lbl_stat_POCETNO_STANJE.Text = "xPOCETNO_STANJE"
        Me.lbl_stat_POCETNO_STANJE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_TestPodaci_BAZA_FULL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(690, 482)
        Me.Controls.Add(Me.lbl_stat_POCETNO_STANJE)
        Me.Controls.Add(Me.btn_EXIT)
        Me.Controls.Add(Me.btn_START)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_progress_STAT)
        Me.Controls.Add(Me.lbl_stat_TOUCH_ARTIKLI)
        Me.Controls.Add(Me.lbl_stat_ARTIKLI)
        Me.Controls.Add(Me.lbl_stat_OSOBE)
        Me.Controls.Add(Me.lbl_stat_DOBAVLJACI)
        Me.Controls.Add(Me.lbl_stat_TVRTKE)
        Me.Controls.Add(Me.lbl_stat_DJELATNICI)
        Me.Controls.Add(Me.lbl_stat_UDALJENE_LOK)
        Me.Controls.Add(Me.lbl_stat_GRUPE_TOUCH)
        Me.Controls.Add(Me.lbl_stat_GRUPE_ARTIKALA)
        Me.Controls.Add(Me.lbl_stat_GRUPE_PDV)
        Me.Controls.Add(Me.lbl_stat_KASE)
        Me.Controls.Add(Me.Label_header)
        Me.Controls.Add(Me.lbl_progress_header)
        Me.Controls.Add(Me.lbl_progress_percent)
        Me.Controls.Add(Me.lbl_progress_main)
        Me.Controls.Add(Me.ProgressBarMain)
        Me.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_TestPodaci_BAZA_FULL"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kreiranje testne baze podataka"
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' With the default Minimum 0 and Maximum 100, any Value set outside that range throws
    ''' ArgumentOutOfRangeException, so a progress count must be scaled before it is assigned.
    ''' </summary>
    Friend WithEvents ProgressBarMain As System.Windows.Forms.ProgressBar
    Friend WithEvents btn_START As System.Windows.Forms.Button
    Friend WithEvents btn_EXIT As System.Windows.Forms.Button
    Friend WithEvents lbl_progress_main As System.Windows.Forms.Label
    ''' <summary>
    ''' Sits to the right of lbl_progress_main, which ends at x 560 (8 + 552), leaving a 2-pixel
    ''' gap. Both labels use AutoEllipsis, so long text is cut off with an ellipsis rather than
    ''' wrapping.
    ''' </summary>
    Friend WithEvents lbl_progress_percent As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses can attach to it; assigning a new instance to
    ''' the field moves those handlers to the new worker.
    ''' </summary>
    Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_progress_header As System.Windows.Forms.Label
    ''' <summary>
    ''' btn_cancel spans x 581 to 683 and btn_EXIT spans 608 to 683 on the same row, so the two
    ''' overlap. btn_EXIT was added to Controls earlier, so it is drawn in front wherever both are
    ''' visible.
    ''' </summary>
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Label_header As System.Windows.Forms.Label
    ''' <summary>
    ''' Each lbl_stat label starts LightGray and lists one data-filling step, in the same
    ''' top-to-bottom order as the str_progress fields.
    ''' </summary>
    Friend WithEvents lbl_stat_KASE As System.Windows.Forms.Label
    ''' <summary>
    ''' The stat rows are 22 pixels high and 23 apart, running from y 5 down to y 258, so the next
    ''' row would go at y 281.
    ''' </summary>
    Friend WithEvents lbl_stat_GRUPE_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_ARTIKALA As System.Windows.Forms.Label
    ''' <summary>
    ''' Shown below lbl_stat_GRUPE_TOUCH (y 97 against 74) even though it is declared before it,
    ''' because screen order follows Location.Y, not declaration order.
    ''' </summary>
    Friend WithEvents lbl_stat_UDALJENE_LOK As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_GRUPE_TOUCH As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ARTIKLI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_OSOBE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_DOBAVLJACI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_TVRTKE As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_DJELATNICI As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_TOUCH_ARTIKLI As System.Windows.Forms.Label
    ''' <summary>
    ''' Anchored Bottom, Left and Right, so it stretches when ClientSize changes. With a FixedSingle
    ''' border and no MaximizeBox, only code can resize the form.
    ''' </summary>
    Friend WithEvents lbl_progress_STAT As System.Windows.Forms.Label
    ''' <summary>
    ''' Its text comes from the form's resource file through GetString, so it is edited there rather
    ''' than in this file.
    ''' </summary>
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    ''' <summary>
    ''' Its TabIndex of 21 puts it after the buttons in tab order, unlike the other stat labels,
    ''' which use 0 to 10.
    ''' </summary>
    Friend WithEvents lbl_stat_POCETNO_STANJE As System.Windows.Forms.Label
End Class
