<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserControl_LOGIN
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if disposing the component list
        ' throws, so the control's window handle is always released.
        Try
            ' disposing is False when this runs from the finalizer, and other managed objects must
            ' not be touched then, so the component list is only disposed on an explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This field is Nothing until something assigns it; nothing in this file sets it, so any use
    ''' before assignment throws NullReferenceException.
    ''' </summary>
    Public var_parentForm As frm_MAIN
    '< for moving ultra panel >
    Dim panel_pt As Point
    '< /for moving ultra panel >
    '<Print Thread >
    Dim v_Current_RACUN As cls_main_OTVORENI_RACUN
    '</Print Thread >

End Class
