' ===== Stand-in for Infragistics (Infragistics.Win.UIElement): a plain stand-in written from the suite's callers =====
' The element under a point of a control: a chain of elements (cell -> row -> grid) whose context is
' the grid object it shows.
Imports System.Drawing

Namespace Infragistics.Win

    Public Class UIElement
        Private ReadOnly _parent As UIElement
        Private ReadOnly _contexts As Object()

        Public Sub New(parent As UIElement, rect As Rectangle, ParamArray contexts As Object())
            _parent = parent
            Me.Rect = rect
            _contexts = contexts
        End Sub

        Public ReadOnly Property Parent As UIElement
            Get
                Return _parent
            End Get
        End Property
        Public ReadOnly Property Rect As Rectangle
        Public ReadOnly Property RectInsideBorders As Rectangle
            Get
                Return Rect
            End Get
        End Property
        Public Overridable ReadOnly Property Control As Control
            Get
                Return If(_parent Is Nothing, Nothing, _parent.Control)
            End Get
        End Property
        Public ReadOnly Property ChildElements As New List(Of UIElement)

        ''' <summary>The first object of the given type that this element or one of its parents shows.</summary>
        Public Function GetContext(type As Type, Optional checkParentElementContexts As Boolean = True) As Object
            Dim e As UIElement = Me
            While e IsNot Nothing
                If e._contexts IsNot Nothing Then
                    For Each c In e._contexts
                        If c IsNot Nothing AndAlso (type Is Nothing OrElse type.IsInstanceOfType(c)) Then Return c
                    Next
                End If
                If Not checkParentElementContexts Then Exit While
                e = e._parent
            End While
            Return Nothing
        End Function
        Public Function GetContext() As Object
            Return GetContext(Nothing, False)
        End Function

        Public Function GetAncestor(type As Type) As UIElement
            Dim e = _parent
            While e IsNot Nothing
                If type.IsInstanceOfType(e) Then Return e
                e = e._parent
            End While
            Return Nothing
        End Function

        Public Overridable Function ElementFromPoint(point As Point) As UIElement
            Return If(Rect.Contains(point), Me, Nothing)
        End Function
    End Class

End Namespace
