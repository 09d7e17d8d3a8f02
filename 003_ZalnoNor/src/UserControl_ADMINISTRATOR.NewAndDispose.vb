Partial Public Class UserControl_ADMINISTRATOR
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer

    Dim var_IsPleaseWaitActive As Boolean = False
    Dim panel_pt As New Point

    Dim NrOfButtons As Integer = 10
    Dim StartUpOffset As Integer = 20
    Dim SpaceBetweenButtons As Integer = 6
    Dim Button_X_Location As Integer = 8

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; when called from the
        ' finalizer they may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so the control's own handle is freed.
        MyBase.Dispose(disposing)
    End Sub

End Class
