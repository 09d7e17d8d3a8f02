' Declares part of a Windows Forms dialog class: labels and text boxes for contact, user, program
' and licence-type data, Infragistics buttons, start and end calendar combos, and private fields
' that hold the dialog mode, the loaded settings object and an exit flag.
Imports System.ComponentModel
Imports Infragistics.Win.Misc
Imports Newtonsoft.Json


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Service_Info_LICENCA_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without an instance, so it stays Nothing until some part of the class assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from the whole assembly, and WithEvents lets methods in
    ''' other parts of this partial class handle its events through Handles clauses.
    ''' </summary>
    Friend WithEvents lbl_stat_11_1 As System.Windows.Forms.Label
    Friend WithEvents txt_kontakt_email As System.Windows.Forms.TextBox
    Friend WithEvents txt_kontakt_mob As System.Windows.Forms.TextBox
    Friend WithEvents lbl_kontakt_email As System.Windows.Forms.Label
    Friend WithEvents lbl_kontakt_mob As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_11_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_11_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_korisnik_type_int As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_korisnik_type As System.Windows.Forms.TextBox
    Friend WithEvents lbl_program_type_int As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_main_4 As System.Windows.Forms.Label
    Friend WithEvents txt_program_type As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_main_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_main_9 As System.Windows.Forms.Label
    Friend WithEvents txt_licenca_type As System.Windows.Forms.TextBox
    Friend WithEvents lbl_licenca_type_int As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_main_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_licenca_type As System.Windows.Forms.Label
    ''' <summary>
    ''' One shared calendar look object is declared, but the START and END dates each get their own
    ''' calendar info object.
    ''' </summary>
    Friend WithEvents UltraCalendarLookMain As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents UltraCalendarInfoMain_START As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarInfoMain_END As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalCombo_Datum_Lic_END As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraCalCombo_Datum_Lic_START As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lbl_stat_7_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_7_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_licenca_start As System.Windows.Forms.Label
    Friend WithEvents lbl_licenca_end As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_main_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_program_status As System.Windows.Forms.Label

#Region "Varijable klase frm_Service_Info_LICENCA_Main"

    ''' <summary>
    ''' Kept private, so only code inside this class can change the mode. Its value is whatever
    ''' member of Enum_DialogMode was last assigned, and it starts as the zero value of that enum.
    ''' </summary>
    Private enum_FormMode As Enum_DialogMode

    ''' <summary>
    ''' ovo je objekt koji je ucitan iz liste - ako je edit-moe ili view-mode
    ''' </summary>
    ''' <remarks></remarks>
    Private CurObj As cls_settings_licence

#End Region

    ''' <summary>
    ''' Like any Boolean field, it starts as False until code assigns it.
    ''' </summary>
    Private Flag_Exit_Without_Ask As Boolean

End Class
