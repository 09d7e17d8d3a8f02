' Declares the state of a designer-generated partial user control: Infragistics drop-down buttons
' and labels bound WithEvents, a public reference to the hosting form and a settings object, and
' private untyped parameter and size fields. No methods appear here, so these fields are shared
' only by other parts of the partial class.
Imports System
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Net.Sockets
Imports System.Threading.Timer

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these buttons, and assigning a new control to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents udd_osn_artikli As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents lbl_nefiskal_napojnice_info As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents udd_manag_fisk_napojnice As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_izvj_napojnica As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_manag_napojnice As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_izvj_prometa_i_napojnica As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_ser_auto_zadaci As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_sklad_alati As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_manag_e_racuni As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents udd_ser_dod_izvj As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents lbl_nefiskal_eracuni_info As Infragistics.Win.Misc.UltraLabel

    Public var_parentForm As frm_MAIN
    Public var_OriginalDBSettings As cls_settings_dbase

    ''' <summary>
    ''' Until assigned, the index starts at 0 and the string is Nothing.
    ''' </summary>
    Private Current_BWindex As Integer
    Private Current_BW_Error_String As String

    ''' <summary>
    ''' Object slots accept any type, so readers must cast, and a mismatched cast fails only at run
    ''' time.
    ''' </summary>
    Private Param_Input_1 As Object
    Private Param_Input_2 As Object
    Private Param_Input_3 As Object
    Private Param_Input_4 As Object
    Private Param_Input_5 As Object
    Private Param_Input_6 As Object
    Private Param_Input_7 As Object

    Private Param_Output As Object
    Private Param_Output_2 As Object

    Private CurParentHeigth As Integer
    Private CalcButtonHeigth As Integer

    ''' <summary>
    ''' Stays Nothing until assigned, so earlier use needs a check.
    ''' </summary>
    Private InterniAktObj As cls_fis_INTERNI_AKT

End Class
