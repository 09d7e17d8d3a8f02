' Holds an integer Rectangle copied from a RectangleF, each Single value rounded to the nearest
' Integer when assigned.
Imports System.Drawing.Printing

Public Class cls_print_RECTANGLE
    Public DrawRec As Rectangle

    Public Sub New(ByVal inRectF As RectangleF)
        DrawRec = New Rectangle
        DrawRec.X = inRectF.X
        DrawRec.Y = inRectF.Y
        DrawRec.Width = inRectF.Width
        DrawRec.Height = inRectF.Height
    End Sub
End Class
