' Designer-maintained half of the form: it disposes the designer component container and declares
' the labels, a report object reference, paired position and length arrays for three text
' sections, their counters and the selected chart type.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Izvj_Fin_PROMET_I_NAPOJNICE
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal runs in Finally, so the form is still released if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lab_F_options_1 As Label
    Friend WithEvents lbl_stanje_gotovine_zbirno As Label
    Friend WithEvents lbl_stat_13 As Label
    Friend WithEvents lbl_dnevni_polog_zbirno As Label
    Friend WithEvents lbl_stat_12 As Label

    Public varCurrentObj_Fin_Po_Konobarima_Placanja_Napojnice As cls_izvj_Fin_PROMET_I_NAPOJNICE

    ''' <summary>
    ''' These arrays are declared without a size, so each holds Nothing until it is assigned
    ''' elsewhere in the class.
    ''' </summary>
    Private pos_StartColor_Position_KON_PROMET() As Int32
    Private pos_StartColor_Length_KON_PROMET() As Int32

    Private pos_StartColor_Position_KON_NAPOJNICE() As Int32
    Private pos_StartColor_Length_KON_NAPOJNICE() As Int32

    Private pos_StartColor_Position_NAP_PROMET_KON_PROMET() As Int32
    Private pos_StartColor_Length_NAP_PROMET_KON_PROMET() As Int32

    Private curColorPos_PROMET As Int32
    Private curColorPos_NAPOJNICE As Int32
    Private curColorPos_PROMET_NAPOJNICE As Int32


    ''' <summary>
    ''' Dim at class level makes this field Private, like the fields above it.
    ''' </summary>
    Dim enum_ChartTypeDisplay As mod_CONSTANTS.Enum_ChartType

End Class
