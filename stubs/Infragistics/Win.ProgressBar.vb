' ===== Stand-in for Infragistics (Infragistics.Win.UltraWinProgressBar): a plain stand-in written from the suite's callers =====
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinProgressBar

    Public Enum ProgressBarStyle
        [Default] = 0
        Continuous = 1
        Segmented = 2
    End Enum

    ''' <summary>The WinForms progress bar with the Infragistics settings kept.</summary>
    Public Class UltraProgressBar
        Inherits ProgressBar
        Implements ISupportInitialize

        ''' <summary>
        ''' These settings are only stored in this stub; the library control draws with them.
        ''' </summary>
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property FillAppearance As AppearanceBase = New Appearance()
        Public Property BorderStyle As UIElementBorderStyle
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True
        Public Property Orientation As Orientation
        Public Shadows Property Style As ProgressBarStyle
        Public Property SegmentWidth As Integer
        Public Property TextVisible As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
