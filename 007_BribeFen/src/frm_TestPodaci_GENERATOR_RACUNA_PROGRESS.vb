' Designer-side half of a partial Windows Forms form that declares its labels and panels, public
' references that other code assigns, a private mode flag and counter, and a Dispose override that
' releases the designer component container before the base form.
Option Strict On

Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_TestPodaci_GENERATOR_RACUNA_PROGRESS
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents panel_wait_documents As System.Windows.Forms.Panel
    Friend WithEvents Panel_TrenutniNadnevak As System.Windows.Forms.Panel
    Friend WithEvents Panel_UkupniPodaci As System.Windows.Forms.Panel

    ''' <summary>
    ''' These public fields have no initializer, so they stay Nothing until another class sets them.
    ''' </summary>
    Public Frm_Parent As frm_pub_M_A_I_N
    Public CurrentGenerRacSettings_Obj As cls_temp_generator_racuna_settings


    Private CurrentMode As Int32 ' 1 - action edit/new , 2 - action view

    Private ParagonRacunCounter As Int32



    Public DBobj As cls_db


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, not during finalization, and
        ' only if the container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs in every case so the base form still frees its own controls and handle.
        MyBase.Dispose(disposing)
    End Sub
End Class
