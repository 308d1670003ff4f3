''' <summary>
''' A contour line in plan, as FindLines records it: start point, direction (end minus start), the line's
''' id and the tolerance for comparing coordinates.
''' </summary>
Public Class Line
    Public ReadOnly X, Y, DX, DY As Double
    Public ReadOnly Id As Long
    Public ReadOnly Tol As Double

    Public Sub New(x As Double, y As Double, dx As Double, dy As Double, id As Long, tol As Double)
        Me.X = x
        Me.Y = y
        Me.DX = dx
        Me.DY = dy
        Me.Id = id
        Me.Tol = tol
    End Sub

    ''' <summary>
    ''' True when both lines join the same two points in plan, in either direction.
    ''' </summary>
    Public Function EqualLine(other As Line) As Boolean
        Return (Near(X, other.X) And Near(Y, other.Y) And Near(X + DX, other.X + other.DX) And Near(Y + DY, other.Y + other.DY)) Or
               (Near(X, other.X + other.DX) And Near(Y, other.Y + other.DY) And Near(X + DX, other.X) And Near(Y + DY, other.Y))
    End Function

    Private Function Near(a As Double, b As Double) As Boolean
        Return Math.Abs(a - b) < Tol
    End Function
End Class
