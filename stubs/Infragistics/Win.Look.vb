' ===== Stand-in for Infragistics (shared plumbing of the controls): a plain stand-in written from the suite's callers =====
' Keeps one appearance slot of a control: created on first read (so "x.Appearance.BackColor = ..." works),
' replaced by the designers' Appearance objects, and telling its control when a setting changes.
Imports System.Drawing

Namespace Infragistics.Win

    Friend Class AppearanceSlot
        Private _value As AppearanceBase
        Private ReadOnly _changed As Action

        Public Sub New(changed As Action)
            _changed = changed
        End Sub

        Public ReadOnly Property IsSet As Boolean
            Get
                Return _value IsNot Nothing
            End Get
        End Property

        Public Property Value As AppearanceBase
            Get
                If _value Is Nothing Then Assign(New Appearance())
                Return _value
            End Get
            Set(v As AppearanceBase)
                Assign(v)
            End Set
        End Property

        Private Sub Assign(v As AppearanceBase)
            If _value IsNot Nothing Then RemoveHandler _value.PropertyChanged, AddressOf OnChanged
            _value = v
            If _value IsNot Nothing Then AddHandler _value.PropertyChanged, AddressOf OnChanged
            OnChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The appearance when one is set, without creating one.</summary>
        Public ReadOnly Property Peek As AppearanceBase
            Get
                Return _value
            End Get
        End Property

        Private Sub OnChanged(sender As Object, e As EventArgs)
            If _changed IsNot Nothing Then _changed()
        End Sub
    End Class

    ''' <summary>Lays an appearance over a control's own font, colours and image, remembering the font the
    ''' control was given so that bold/size settings are laid over it and not over themselves.</summary>
    Friend Class LookKeeper
        Private ReadOnly _ctl As Control
        Private _baseFont As Font
        Private _baseBack As Color = Color.Empty
        Private _baseFore As Color = Color.Empty
        Private _applying As Boolean

        Public Sub New(ctl As Control)
            _ctl = ctl
        End Sub

        Public ReadOnly Property Applying As Boolean
            Get
                Return _applying
            End Get
        End Property

        ''' <summary>Called from the control's OnFontChanged: a font set from outside becomes the base.</summary>
        Public Sub FontSetFromOutside()
            If Not _applying Then _baseFont = _ctl.Font
        End Sub

        Public Sub Apply(app As AppearanceBase)
            If _applying Then Return
            _applying = True
            Try
                If _baseFont Is Nothing Then _baseFont = _ctl.Font
                If app Is Nothing Then Return
                Try
                    If app.HasBackColor Then _ctl.BackColor = app.BackColor
                Catch ex As ArgumentException
                End Try
                If app.HasForeColor Then _ctl.ForeColor = app.ForeColor
                Dim f = app.FontData.CreateFont(_baseFont)
                If f IsNot Nothing Then _ctl.Font = f
            Finally
                _applying = False
            End Try
        End Sub
    End Class

End Namespace
