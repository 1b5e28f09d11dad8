' Stand-in for the AutoCAD .NET API (part: Geometry) written for EasyNet: points, vectors, 4x4 matrices.
Namespace Autodesk.AutoCAD.Geometry
    Public Structure Point3d
        Public ReadOnly X, Y, Z As Double
        Public Sub New(x As Double, y As Double, z As Double)
            Me.X = x : Me.Y = y : Me.Z = z
        End Sub
        Public Shared ReadOnly Property Origin As Point3d
            Get
                Return New Point3d()
            End Get
        End Property
        Public ReadOnly Property Coordinate(i As Integer) As Double
            Get
                Return If(i = 0, X, If(i = 1, Y, Z))
            End Get
        End Property
        Public Function GetVectorTo(p As Point3d) As Vector3d
            Return New Vector3d(p.X - X, p.Y - Y, p.Z - Z)
        End Function
        Public Function DistanceTo(p As Point3d) As Double
            Return Math.Sqrt((p.X - X) ^ 2 + (p.Y - Y) ^ 2 + (p.Z - Z) ^ 2)
        End Function
        Public Function TransformBy(m As Matrix3d) As Point3d
            Dim a = m.M
            Return New Point3d(a(0, 0) * X + a(0, 1) * Y + a(0, 2) * Z + a(0, 3),
                               a(1, 0) * X + a(1, 1) * Y + a(1, 2) * Z + a(1, 3),
                               a(2, 0) * X + a(2, 1) * Y + a(2, 2) * Z + a(2, 3))
        End Function
        Public Overloads Function Equals(p As Point3d) As Boolean
            Return p.X = X AndAlso p.Y = Y AndAlso p.Z = Z
        End Function
        Public Shared Operator =(a As Point3d, b As Point3d) As Boolean
            Return a.Equals(b)
        End Operator
        Public Shared Operator <>(a As Point3d, b As Point3d) As Boolean
            Return Not a.Equals(b)
        End Operator
        Public Shared Operator -(a As Point3d, b As Point3d) As Vector3d
            Return b.GetVectorTo(a)
        End Operator
        Public Overrides Function ToString() As String
            ' AutoCAD writes parentheses, as (1,2,3); this writes 1,2,3 in invariant culture, the
            ' form that DwgFile's Decode splits on commas when it reads a drawing back.
            Return String.Format(Globalization.CultureInfo.InvariantCulture, "{0},{1},{2}", X, Y, Z)
        End Function
    End Structure

    Public Structure Point2d
        Public ReadOnly X, Y As Double
        Public Sub New(x As Double, y As Double)
            Me.X = x : Me.Y = y
        End Sub
    End Structure

    Public Structure Vector3d
        Public ReadOnly X, Y, Z As Double
        Public Sub New(x As Double, y As Double, z As Double)
            Me.X = x : Me.Y = y : Me.Z = z
        End Sub
        Friend Function Unit() As Vector3d
            Dim l = Math.Sqrt(X * X + Y * Y + Z * Z)
            Return New Vector3d(X / l, Y / l, Z / l)
        End Function
        Friend Function Cross(v As Vector3d) As Vector3d
            Return New Vector3d(Y * v.Z - Z * v.Y, Z * v.X - X * v.Z, X * v.Y - Y * v.X)
        End Function
    End Structure

    ''' <summary>Affine transform held as a 4x4 matrix acting on column vectors.</summary>
    Public Structure Matrix3d
        Private _m As Double(,)
        Friend ReadOnly Property M As Double(,)
            Get
                If _m Is Nothing Then _m = New Double(3, 3) {{1, 0, 0, 0}, {0, 1, 0, 0}, {0, 0, 1, 0}, {0, 0, 0, 1}}
                Return _m
            End Get
        End Property
        Private Sub New(m As Double(,))
            _m = m
        End Sub
        Private Shared Function Affine(a As Double(,), t As Point3d) As Matrix3d
            Return New Matrix3d(New Double(3, 3) {{a(0, 0), a(0, 1), a(0, 2), t.X}, {a(1, 0), a(1, 1), a(1, 2), t.Y}, {a(2, 0), a(2, 1), a(2, 2), t.Z}, {0, 0, 0, 1}})
        End Function
        Public Shared Function Displacement(v As Vector3d) As Matrix3d
            Return Affine(New Matrix3d().M, New Point3d(v.X, v.Y, v.Z))
        End Function
        Public Shared Function Scaling(s As Double, c As Point3d) As Matrix3d
            Return Affine(New Double(,) {{s, 0, 0}, {0, s, 0}, {0, 0, s}}, New Point3d(c.X * (1 - s), c.Y * (1 - s), c.Z * (1 - s)))
        End Function
        Public Shared Function Rotation(angle As Double, axis As Vector3d, c As Point3d) As Matrix3d
            Dim u = axis.Unit(), co = Math.Cos(angle), si = Math.Sin(angle), t = 1 - co
            Dim r = New Double(,) {{co + u.X * u.X * t, u.X * u.Y * t - u.Z * si, u.X * u.Z * t + u.Y * si},
                                   {u.Y * u.X * t + u.Z * si, co + u.Y * u.Y * t, u.Y * u.Z * t - u.X * si},
                                   {u.Z * u.X * t - u.Y * si, u.Z * u.Y * t + u.X * si, co + u.Z * u.Z * t}}
            Dim rc = c.TransformBy(Affine(r, Point3d.Origin))
            Return Affine(r, New Point3d(c.X - rc.X, c.Y - rc.Y, c.Z - rc.Z))
        End Function
        ''' <summary>Plane with the given normal to world (arbitrary-axis rule for the plane's X axis).</summary>
        Public Shared Function PlaneToWorld(normal As Vector3d) As Matrix3d
            Dim n = normal.Unit()
            Dim ax = If(Math.Abs(n.X) < 1 / 64 AndAlso Math.Abs(n.Y) < 1 / 64, New Vector3d(0, 1, 0).Cross(n), New Vector3d(0, 0, 1).Cross(n)).Unit()
            Dim ay = n.Cross(ax).Unit()
            Return Affine(New Double(,) {{ax.X, ay.X, n.X}, {ax.Y, ay.Y, n.Y}, {ax.Z, ay.Z, n.Z}}, Point3d.Origin)
        End Function
        Public Shared Operator *(a As Matrix3d, b As Matrix3d) As Matrix3d
            Dim r(3, 3) As Double
            For i = 0 To 3 : For j = 0 To 3 : For k = 0 To 3
                        r(i, j) += a.M(i, k) * b.M(k, j)
                    Next : Next : Next
            Return New Matrix3d(r)
        End Operator
        Public Function Inverse() As Matrix3d
            Dim a = CType(M.Clone(), Double(,)), r = New Matrix3d().M
            For c = 0 To 3
                Dim p = c
                For i = c + 1 To 3
                    If Math.Abs(a(i, c)) > Math.Abs(a(p, c)) Then p = i
                Next
                For j = 0 To 3
                    Dim t = a(c, j) : a(c, j) = a(p, j) : a(p, j) = t
                    t = r(c, j) : r(c, j) = r(p, j) : r(p, j) = t
                Next
                Dim d = a(c, c)
                For j = 0 To 3 : a(c, j) /= d : r(c, j) /= d : Next
                For i = 0 To 3
                    If i <> c Then
                        Dim f = a(i, c)
                        For j = 0 To 3 : a(i, j) -= f * a(c, j) : r(i, j) -= f * r(c, j) : Next
                    End If
                Next
            Next
            Return New Matrix3d(r)
        End Function
    End Structure

    Public Structure Extents3d
        Private lo, hi As Point3d
        Public ReadOnly Property MinPoint As Point3d
            Get
                Return lo
            End Get
        End Property
        Public ReadOnly Property MaxPoint As Point3d
            Get
                Return hi
            End Get
        End Property
        Public Sub New(a As Point3d, b As Point3d)
            lo = New Point3d(Math.Min(a.X, b.X), Math.Min(a.Y, b.Y), Math.Min(a.Z, b.Z))
            hi = New Point3d(Math.Max(a.X, b.X), Math.Max(a.Y, b.Y), Math.Max(a.Z, b.Z))
        End Sub
        ''' <summary>Transforms the box's eight corners and keeps the box around them.</summary>
        Public Sub TransformBy(m As Matrix3d)
            Dim r As Extents3d = Nothing
            For i = 0 To 7
                Dim p = New Point3d(If((i And 1) = 0, lo.X, hi.X), If((i And 2) = 0, lo.Y, hi.Y), If((i And 4) = 0, lo.Z, hi.Z)).TransformBy(m)
                r = If(i = 0, New Extents3d(p, p), New Extents3d(New Point3d(Math.Min(r.lo.X, p.X), Math.Min(r.lo.Y, p.Y), Math.Min(r.lo.Z, p.Z)),
                                                                New Point3d(Math.Max(r.hi.X, p.X), Math.Max(r.hi.Y, p.Y), Math.Max(r.hi.Z, p.Z))))
            Next
            lo = r.lo : hi = r.hi
        End Sub
    End Structure
End Namespace
