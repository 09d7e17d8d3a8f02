' Builds the control through the designer's InitializeComponent and, when disposed, frees the
' designer component container and the two Tahoma fonts created here before running the base
' UserControl disposal.
Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer

    Dim TotalFont_REGULAR As New Font("Tahoma", 48, FontStyle.Regular)
    Dim TotalFont_POPUST As New Font("Tahoma", 34, FontStyle.Regular)

    Dim PopustDisplay_ColorFlag As Integer = 0

    ' Space between SUB_PANELS
    Public var_Space_Between_SUB_PANELS As Integer = 4
    Public var_Panel_ButtonsRest_Width As Integer = 74
    ''' <summary>
    ''' Evaluates to 360 pixels.
    ''' </summary>
    Public var_Panel_TotalLabels_Width As Integer = 400 - 40
    Public var_Panel_TotalLabels_Heigth As Integer = 170

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The fonts are managed objects, so they are freed only on an explicit Dispose call and
        ' not during finalization.
        If disposing Then
            TotalFont_REGULAR.Dispose()
            TotalFont_POPUST.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
