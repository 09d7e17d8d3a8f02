' Designer-generated declarations for a touch-screen text entry form: on-screen key buttons for
' letters, digits and symbols, clear, OK and cancel buttons, a description label, and a public
' string field, with disposal of the designer's component container.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Input_TEXT_Touch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, which is an explicit Dispose call;
        ' a finalizer call passes False and leaves managed objects alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base form still releases its own window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to each button declaratively through Handles clauses.
    ''' </summary>
    Friend WithEvents btn_key_T As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_Z As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_U As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_I As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_O As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_P As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_Q As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_7 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_8 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_9 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_Excl As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_text_clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents btn_key_monkey As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_slash As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_key_backslash As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' Has no initializer, so it holds Nothing until assigned; as a public field, outside code can
    ''' read or overwrite it directly.
    ''' </summary>
    Public keyboard_string As String

End Class
