' Declares the state of a partial Windows Forms class: its labels, panels, an Infragistics grid
' and buttons, plus fields for the current item object, dialog mode, exit flags and lookup lists.
' Dispose releases the component container before handing off to the base form. The WithEvents
' control fields let event handlers elsewhere in the class bind through Handles clauses. The state
' and list fields start empty, so the rest of the class must fill them.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Skladiste_IZDATNICA_Item
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing if no container-hosted component was added, so the null check
        ' prevents a NullReferenceException. A disposing value of False means finalization, when
        ' managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, including when components is Nothing, so the base Form still
        ' releases its handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents makes each control reachable from the same assembly and lets handler
    ''' methods attach with Handles clauses. Reassigning one of these fields moves those handlers to
    ''' the new instance.
    ''' </summary>
    Friend WithEvents PanelLine As System.Windows.Forms.Panel
    Friend WithEvents lbl_F_opt_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_mjesto_otpreme_id As System.Windows.Forms.Label
    Friend WithEvents lbl_F_opt_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_datum As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_mjesto_otpreme As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    ''' <summary>
    ''' Typed as the Infragistics grid, so any code working on it uses that library's row and cell
    ''' model, not DataGridView.
    ''' </summary>
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_opis As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_napomena As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Count_TOTAL As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_8 As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents PanelMain2 As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_UpisStavke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_IzmjenaZaglavlja As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_IzmjenaStavke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Count_OSNOVICA As System.Windows.Forms.Label
    Friend WithEvents UltraButton_PonistiIzdatnicu As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_KnjizenjeIzdatnice As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_BrisanjeStavke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel_GridMain As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_DetaljiStavke As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents lbl_Count_POV_NAK As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_9 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_IzvozPrimka As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_UnosIzArtikla As Infragistics.Win.Misc.UltraButton

    '####################################################################################

    Public Current_Obj As cls_sklad_IZDATNICA_Item
    ''' <summary>
    ''' Public, so calling code can set the dialog mode before the form is shown.
    ''' </summary>
    Public enum_FormMode As mod_CONSTANTS.Enum_DialogMode
    ''' <summary>
    ''' Class-level Dim makes these three flags Private. They start False when the form is
    ''' constructed.
    ''' </summary>
    Dim IsFormDirty As Boolean
    Dim NeedToSaveOnExit As Boolean
    Dim NeedMsgBoxOnExit As Boolean
    ''' <summary>
    ''' Public, so code outside the form can read or set this exit message value.
    ''' </summary>
    Public enum_ExitPoruka As mod_CONSTANTS.Enum_Info_SKLADISNI_DOKUMENT_EXIT_PORUKA


    '-------------------------------------------------------------------------
    Dim GRUPE_PDV_dtable As DataTable
    ''' <summary>
    ''' These list fields start as Nothing because no instance is created here. Each must be
    ''' assigned before any of its members are used.
    ''' </summary>
    Dim SIROVINElist As cls_osn_SIROVINA_List
    Dim MJESTA_OTPREMElist As cls_osn_MJESTO_OTPREME_List
    Dim Artikli_LIST As cls_osn_ARTIKAL_List
End Class
