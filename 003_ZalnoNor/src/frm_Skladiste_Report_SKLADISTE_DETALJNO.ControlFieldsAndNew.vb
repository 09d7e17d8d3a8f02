' Builds a detailed warehouse report form that combines an Infragistics chart and grid with
' paging, chart-navigation, filter and print buttons laid out in panels and a split container. The
' constructor runs the designer setup, then the class's own GUI, string and graph-and-list
' routines in a fixed order, and finally adapts the search labels and border style to
' configuration flags. Any exception during construction is logged rather than thrown, so the form
' object is still created.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Partial Public Class frm_Skladiste_Report_SKLADISTE_DETALJNO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field is declared WithEvents so that handlers elsewhere in this partial class
    ''' can attach to it with Handles clauses.
    ''' </summary>
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Total As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_SortBy_Counter As System.Windows.Forms.Label
    Friend WithEvents lbl_CurGroup_Filter As System.Windows.Forms.Label
    Friend WithEvents lbl_Desciption As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DetaljiSirovine As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents Panel_Bottom_Buttons_2 As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Graf As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Text As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_RightAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Minus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_LeftAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Left As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Right As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Plus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_All As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' The chart and grid are Private rather than Friend, so only code inside this class can reach
    ''' them.
    ''' </summary>
    Private WithEvents UltraChart_Main As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainerMain As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_GrupaSirovina As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Filter As Infragistics.Win.Misc.UltraButton
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lab_F_options_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_search As System.Windows.Forms.Label
    Friend WithEvents panel_pretraga As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_KategorijaSirovina As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel_Bottom_Buttons_1 As System.Windows.Forms.Panel

#Region " SUB - NEW "
    Public Sub New()
        MyBase.New()

        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' These calls come after InitializeComponent and run in this order; each later step
            ' depends on the controls the designer setup created.
            Display_GUI()

            SetAllStaticStrings()

            DisplayGraphAndList()

            ' The search label is cleared before the visibility check, so it starts empty even
            ' when advanced search is enabled.
            lbl_search.Text = ""


            ' With advanced search off, both the search label and its status label are hidden;
            ' otherwise they keep their designer visibility.
            If varConfig_ADVANCED_SEARCH = False Then
                lbl_stat_2.Visible = False
                lbl_search.Visible = False

            End If

            ' With the toolbar flag on, the form gets a fixed single border; otherwise it is
            ' borderless.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If


        Catch ex As Exception
            ' A failure at any step skips every later step, including the border setting, and the
            ' form is returned without rethrowing.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3294000" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region


End Class
