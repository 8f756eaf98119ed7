''' <summary>
''' Shared math and input helpers for the editor: plain value structures for vectors, lines, 3x3 and
''' 4x4 matrices and axis-aligned boxes, plus free functions that build, combine and test them.
''' Functions take their structures ByVal and return new values; only the Increase*, MoveCloser* and
''' ExtendBoxUsingPoint subs change a ByRef argument in place. Matrices are stored as rows and
''' vectors are multiplied as rows on the left (MulVecMat3, MulVecMat4), with a 4x4 matrix's
''' translation in WAxis. Higher-level routines such as IntersectLine2, the Bezier helpers and the
''' box tests are built from the small Lerp, To*, Normal* and Dist* primitives, whose zero-length
''' and equal-end fallbacks decide their edge-case results. The KeyDown_* helpers poll the Win32
''' GetAsyncKeyState call directly, so they report the key state at the moment of the call rather
''' than through window messages.
''' </summary>
Module Math
    ''' <summary>
    ''' Win32 key-state query; the sign bit of the returned Short is set while the key is held,
    ''' which is why every KeyDown_* helper tests the result with &lt; 0.
    ''' </summary>
    Private Declare Function GetAsyncKeyState Lib "user32.dll" (ByVal vKey As System.Windows.Forms.Keys) As Short

    Friend Const PI = 3.1415927!
    Friend Const DegreesPerRadian As Single = 57.29578!
    ''' <summary>
    ''' Evaluated at compile time from the Single PI above, so it carries Single precision.
    ''' </summary>
    Friend Const RadiansPerDegree As Single = PI / 180.0!

    ''' <summary>
    ''' Texture-coordinate rectangle; nothing here checks that MinU &lt;= MaxU or MinV &lt;= MaxV.
    ''' </summary>
    Friend Structure RectUV
        Dim MinU As Single
        Dim MaxU As Single
        Dim MinV As Single
        Dim MaxV As Single
    End Structure
    Friend Structure Vector2
        Dim X As Single
        Dim Y As Single
    End Structure
    Friend Structure Vector3
        Dim X As Single
        Dim Y As Single
        Dim Z As Single
    End Structure
    Friend Structure Vector4
        Dim X As Single
        Dim Y As Single
        Dim Z As Single
        Dim W As Single
    End Structure
    Friend Structure Line2
        Dim StartPoint As Vector2
        Dim EndPoint As Vector2
    End Structure
    Friend Structure Line3
        Dim StartPoint As Vector3
        Dim EndPoint As Vector3
    End Structure
    Friend Structure Line4
        Dim StartPoint As Vector4
        Dim EndPoint As Vector4
    End Structure
    Friend Structure Triangle
        Dim A As Vector3
        Dim B As Vector3
        Dim C As Vector3
    End Structure
    ''' <summary>
    ''' Each axis is a row; MulVecMat3 maps the unit vector (1,0,0) to XAxis, (0,1,0) to YAxis and
    ''' (0,0,1) to ZAxis.
    ''' </summary>
    Friend Structure Matrix3
        Dim XAxis As Vector3
        Dim YAxis As Vector3
        Dim ZAxis As Vector3
    End Structure
    ''' <summary>
    ''' Same row layout as Matrix3; WAxis holds the translation, which PositionFromMatrix4 reads and
    ''' InverseMat4_Fast expects together with a last column of (0,0,0,1).
    ''' </summary>
    Friend Structure Matrix4
        Dim XAxis As Vector4
        Dim YAxis As Vector4
        Dim ZAxis As Vector4
        Dim WAxis As Vector4
    End Structure
    ''' <summary>
    ''' The containment, overlap and extend routines below assume Min &lt;= Max on every axis, but
    ''' only MakeBoxFromTwoPoints sorts the corners; the other constructors store what they are
    ''' given.
    ''' </summary>
    Friend Structure Box
        Dim Min As Vector3
        Dim Max As Vector3
    End Structure

    ''' <summary>
    ''' True only while the key is physically down when called, because a held key sets the sign bit
    ''' of the returned Short.
    ''' </summary>
    Friend Function KeyDown_Truth(vKey As Long) As Boolean
        Return GetAsyncKeyState(CInt(vKey)) < 0
    End Function
    ''' <summary>
    ''' Gives 1 or 0 so a caller can multiply a speed or axis value by the key state without
    ''' branching.
    ''' </summary>
    Friend Function KeyDown_ZeroToOne(vKey As Long) As Single
        If GetAsyncKeyState(CInt(vKey)) < 0 Then Return 1.0! Else Return 0.0!
    End Function
    ''' <summary>
    ''' Inverse of KeyDown_ZeroToOne: 0 while the key is held, 1 otherwise.
    ''' </summary>
    Friend Function KeyDown_OneToZero(vKey As Long) As Single
        If GetAsyncKeyState(CInt(vKey)) < 0 Then Return 0.0! Else Return 1.0!
    End Function
    ''' <summary>
    ''' Maps a 0..1 intensity to 0..255; the product is rounded to the nearest whole number by the
    ''' Long conversion and then clamped, e.g. 0.5 gives 127.5 and rounds to 128, 1.2 gives 306 and
    ''' clamps to 255, -0.1 gives -25.5 and clamps to 0.
    ''' </summary>
    Friend Function SafeSingleToByte(X As Single) As Byte
        Dim Y As Long = X * 255.0!
        If Y < 0 Then
            Y = 0
        ElseIf Y > 255 Then
            Y = 255
        End If
        Return Y
    End Function
    ''' <summary>
    ''' Sums ten Rnd values, each in [0,1), so the sum lies in [0,10); dividing by 5 and subtracting
    ''' 1 gives a bell-shaped value in [-1,1) centred on 0, with a standard deviation of about 0.18
    ''' (variance 10/12 divided by 25).
    ''' </summary>
    Friend Function GaussianRandom() As Single
        Return (Rnd() + Rnd() + Rnd() + Rnd() + Rnd() + Rnd() + Rnd() + Rnd() + Rnd() + Rnd()) / 5.0! - 1.0!
    End Function
    ''' <summary>
    ''' Each axis draws its own GaussianRandom value, so every component lies in [-Multiplier,
    ''' Multiplier) for a positive Multiplier.
    ''' </summary>
    Friend Function GaussianRandom3D(Multiplier As Single) As Vector3
        GaussianRandom3D.X = GaussianRandom() * Multiplier
        GaussianRandom3D.Y = GaussianRandom() * Multiplier
        GaussianRandom3D.Z = GaussianRandom() * Multiplier
    End Function
    Friend Function Min_Float(A As Single, B As Single) As Single
        If A < B Then Return A Else Return B
    End Function
    Friend Function Max_Float(A As Single, B As Single) As Single
        If A > B Then Return A Else Return B
    End Function
    Friend Function Min_Int(A As Integer, B As Integer) As Integer
        If A < B Then Return A Else Return B
    End Function
    Friend Function Max_Int(A As Integer, B As Integer) As Integer
        If A > B Then Return A Else Return B
    End Function
    ''' <summary>
    ''' Clamps to the 0..1 range; for example, 1.3 gives 1 and -0.2 gives 0.
    ''' </summary>
    Friend Function Saturate(X As Single) As Single
        If X > 1.0! Then
            Return 1.0!
        ElseIf X < 0.0! Then
            Return 0.0!
        Else
            Return X
        End If
    End Function
    ''' <summary>
    ''' The Max test comes first, so when Min &gt; Max any X above Max returns Max even though it is
    ''' also checked against Min afterwards.
    ''' </summary>
    Friend Function Clamp(Min As Single, X As Single, Max As Single) As Single
        If X > Max Then Return Max
        If X < Min Then Return Min
        Return X
    End Function
    ''' <summary>
    ''' Smoothstep polynomial 3x^2 - 2x^3: 0 maps to 0, 0.5 to 0.5 and 1 to 1, with zero slope at
    ''' both ends; inputs outside 0..1 are not clamped.
    ''' </summary>
    Friend Function Cubic(X As Single) As Single
        Return 3.0! * X ^ 2 - 2.0! * X ^ 3
    End Function
    ''' <summary>
    ''' The cross product order is (C-A) x (B-A), so A=(0,0,0), B=(1,0,0), C=(0,1,0) yields
    ''' (0,0,-1); a degenerate triangle has a zero cross product, and NormalVector3 then returns
    ''' (0,0,1).
    ''' </summary>
    Friend Function GenerateNormalFromPoints(A As Vector3, B As Vector3, C As Vector3) As Vector3
        Return NormalVector3(CrosProduct(ToVector3(A, C), ToVector3(A, B)))
    End Function
    Friend Function MakeRectUV(MinU As Single, MaxU As Single, MinV As Single, MaxV As Single) As RectUV
        MakeRectUV.MinU = MinU
        MakeRectUV.MaxU = MaxU
        MakeRectUV.MinV = MinV
        MakeRectUV.MaxV = MaxV
    End Function
    Friend Function MakeVector2(X As Single, Y As Single) As Vector2
        MakeVector2.X = X
        MakeVector2.Y = Y
    End Function
    Friend Function MakeVector3(X As Single, Y As Single, Z As Single) As Vector3
        MakeVector3.X = X
        MakeVector3.Y = Y
        MakeVector3.Z = Z
    End Function
    Friend Function MakeVector4(X As Single, Y As Single, Z As Single, W As Single) As Vector4
        MakeVector4.X = X
        MakeVector4.Y = Y
        MakeVector4.Z = Z
        MakeVector4.W = W
    End Function
    ''' <summary>
    ''' Quadratic Bezier evaluated by repeated interpolation: it lerps A-B and B-C at Ratio, then
    ''' lerps the two results, so Ratio 0 gives A, 1 gives C and 0.5 gives A/4 + B/2 + C/4.
    ''' </summary>
    Friend Function Vec2_Bezier3(A As Vector2, B As Vector2, C As Vector2, Ratio As Single) As Vector2
        Return LerpVector2(LerpVector2(A, B, Ratio), LerpVector2(B, C, Ratio), Ratio)
    End Function
    Friend Function Vec3_Bezier3(A As Vector3, B As Vector3, C As Vector3, Ratio As Single) As Vector3
        Return LerpVector3(LerpVector3(A, B, Ratio), LerpVector3(B, C, Ratio), Ratio)
    End Function
    ''' <summary>
    ''' Cubic Bezier by the same repeated interpolation; E, the B-C interpolation, is computed once
    ''' and shared by both second-level lerps.
    ''' </summary>
    Friend Function Vec2_Bezier4(A As Vector2, B As Vector2, C As Vector2, D As Vector2, Ratio As Single) As Vector2
        Dim E As Vector2 = LerpVector2(B, C, Ratio)
        Return LerpVector2(LerpVector2(LerpVector2(A, B, Ratio), E, Ratio), LerpVector2(E, LerpVector2(C, D, Ratio), Ratio), Ratio)
    End Function
    Friend Function Vec3_Bezier4(A As Vector3, B As Vector3, C As Vector3, D As Vector3, Ratio As Single) As Vector3
        Dim E As Vector3 = LerpVector3(B, C, Ratio)
        Return LerpVector3(LerpVector3(LerpVector3(A, B, Ratio), E, Ratio), LerpVector3(E, LerpVector3(C, D, Ratio), Ratio), Ratio)
    End Function
    Friend Function MakeLine2(StartPoint As Vector2, EndPoint As Vector2) As Line2
        MakeLine2.StartPoint = StartPoint
        MakeLine2.EndPoint = EndPoint
    End Function
    Friend Function MakeLine3(StartPoint As Vector3, EndPoint As Vector3) As Line3
        MakeLine3.StartPoint = StartPoint
        MakeLine3.EndPoint = EndPoint
    End Function
    Friend Function MakeLine4(StartPoint As Vector4, EndPoint As Vector4) As Line4
        MakeLine4.StartPoint = StartPoint
        MakeLine4.EndPoint = EndPoint
    End Function
    Friend Function MakeTriangle(A As Vector3, B As Vector3, C As Vector3) As Triangle
        MakeTriangle.A = A
        MakeTriangle.B = B
        MakeTriangle.C = C
    End Function
    ''' <summary>
    ''' Returns an angle in radians measured so that (0,-1) gives 0, (1,0) gives PI/2, (-1,0) gives
    ''' -PI/2 and (0,1) gives -PI (or +PI for a positive X); a zero vector returns 0.
    ''' </summary>
    Friend Function DirToAngle(Dir As Vector2) As Single
        If (Dir.X <> 0.0!) Or (Dir.Y <> 0.0!) Then
            ' The branch divides by whichever component is larger in magnitude, so the Atan
            ' argument stays within -1..1 and the divisor is never zero here.
            If System.Math.Abs(Dir.X) > System.Math.Abs(Dir.Y) Then
                If (Dir.X > 0.0!) Then Return System.Math.Atan(Dir.Y / Dir.X) + PI / 2.0#
                Return System.Math.Atan(Dir.Y / Dir.X) - PI / 2.0#
            Else
                If (Dir.Y > 0.0!) Then
                    ' For (1,1) this gives Atan(-1) + PI = 3*PI/4; the sign of X picks +PI or -PI
                    ' so that the result lands in the correct half-turn.
                    If (Dir.X > 0.0!) Then Return System.Math.Atan(-(Dir.X / Dir.Y)) + PI Else Return System.Math.Atan(-(Dir.X / Dir.Y)) - PI
                Else
                    Return System.Math.Atan(-Dir.X / Dir.Y)
                End If
            End If
        End If
        Return 0.0!
    End Function
    ''' <summary>
    ''' Shifts by a single 2*PI, so it brings the angle into -PI..PI only for inputs within 3*PI of
    ''' zero; for example, 4 becomes 4 - 2*PI, about -2.283.
    ''' </summary>
    Friend Function FixRadianCenter(Radian As Single) As Single
        If Radian > PI Then Return Radian - PI * 2.0! Else If Radian < -PI Then Return Radian + PI * 2.0! Else Return Radian
    End Function
    Friend Function MidpointLine2(L As Line2) As Vector2
        Return MiddleVector2(L.StartPoint, L.EndPoint)
    End Function
    ''' <summary>
    ''' Unit vector from StartPoint towards EndPoint; a zero-length line yields (0,1) from
    ''' NormalVector2.
    ''' </summary>
    Friend Function Line2Direction(L As Line2) As Vector2
        Return NormalVector2(ToVector2(L.StartPoint, L.EndPoint))
    End Function
    ''' <summary>
    ''' Intersects the two lines as infinite lines, not segments, so the result can lie outside both
    ''' segments.
    ''' </summary>
    Friend Function IntersectLine2(A As Line2, B As Line2) As Vector2
        Dim XX As Single
        Dim YY As Single

        Dim V1 As Vector2 = ToVector2(A.StartPoint, A.EndPoint)
        Dim V2 As Vector2 = ToVector2(B.StartPoint, B.EndPoint)

        Dim V1XZero As Boolean = System.Math.Abs(V1.X) < 0.0001
        Dim V2XZero As Boolean = System.Math.Abs(V2.X) < 0.0001
        Dim V1YZero As Boolean = System.Math.Abs(V1.Y) < 0.0001
        Dim V2YZero As Boolean = System.Math.Abs(V2.Y) < 0.0001

        ' If either line has no length in both axes (under 0.0001), there is no direction to
        ' intersect with, so the midpoint between the two lines' midpoints is returned instead.
        If (V1XZero And V1YZero) Or (V2XZero And V2YZero) Then
            IntersectLine2 = MiddleVector2(MidpointLine2(A), MidpointLine2(B))
            Debug.Print("IntersectLine2: One of the lines was a point")
            Exit Function
        End If

        Dim V1N As Vector2 = NormalVector2(V1)
        Dim V2N As Vector2 = NormalVector2(V2)
        ' Parallel lines pointing the same way (unit directions within 0.001) have no crossing;
        ' both lines are extrapolated 100000 lengths forward and the midpoint of those far points
        ' is returned.
        If DistVector2(V1N, V2N) < 0.001 Then IntersectLine2 = MiddleVector2(LerpVector2(A.StartPoint, A.EndPoint, 100000.0!), LerpVector2(B.StartPoint, B.EndPoint, 100000.0!)) : Exit Function
        ' Parallel lines pointing opposite ways: B is extrapolated with -100000 so both far points
        ' lie in the same direction as A's before taking their midpoint. These parallel checks
        ' must come before the axis cases below, because two vertical lines would otherwise reach
        ' InverseLerp with equal X ends and get its 0.5 fallback.
        If DistVector2(V1N, NegVector2(V2N)) < 0.001 Then IntersectLine2 = MiddleVector2(LerpVector2(A.StartPoint, A.EndPoint, 100000.0!), LerpVector2(B.StartPoint, B.EndPoint, -100000.0!)) : Exit Function

        ' A is vertical at x = A.StartPoint.X, so the crossing is where B reaches that X; for
        ' example, with A at x=3 and B from (0,0) to (6,6), the ratio is 0.5 and the result is
        ' (3,3).
        If V1XZero Then
            IntersectLine2 = LerpVector2(B.StartPoint, B.EndPoint, InverseLerp(B.StartPoint.X, B.EndPoint.X, A.StartPoint.X))
        ElseIf V1YZero Then
            IntersectLine2 = LerpVector2(B.StartPoint, B.EndPoint, InverseLerp(B.StartPoint.Y, B.EndPoint.Y, A.StartPoint.Y))
        ElseIf V2XZero Then
            IntersectLine2 = LerpVector2(A.StartPoint, A.EndPoint, InverseLerp(A.StartPoint.X, A.EndPoint.X, B.StartPoint.X))
        ElseIf V2YZero Then
            IntersectLine2 = LerpVector2(A.StartPoint, A.EndPoint, InverseLerp(A.StartPoint.Y, A.EndPoint.Y, B.StartPoint.Y))
        Else
            ' Neither line is axis-aligned here, so both X spans are non-zero and the
            ' slope-intercept forms y = k*x + m are well defined.
            Dim V1K As Single = (A.EndPoint.Y - A.StartPoint.Y) / (A.EndPoint.X - A.StartPoint.X)
            Dim V2K As Single = (B.EndPoint.Y - B.StartPoint.Y) / (B.EndPoint.X - B.StartPoint.X)
            Dim V1M As Single = A.StartPoint.Y - (V1K * A.StartPoint.X)
            Dim V2M As Single = B.StartPoint.Y - (V2K * B.StartPoint.X)

            Dim p As Single = V1M - V2M
            Dim q As Single = V1K - V2K

            ' Solving k1*x + m1 = k2*x + m2 gives x = (m1 - m2) / -(k1 - k2); for example, A from
            ' (0,0) to (1,1) (k=1, m=0) and B from (0,2) to (2,0) (k=-1, m=2) give p=-2, q=2, so
            ' x=1 and y=1.
            XX = p / -q
            YY = V1M + (V1K * XX)
            Return MakeVector2(XX, YY)
        End If
    End Function
    ''' <summary>
    ''' Drops W without dividing by it, so this is not a perspective divide.
    ''' </summary>
    Friend Function Vector4ToVector3(A As Vector4) As Vector3
        Vector4ToVector3.X = A.X
        Vector4ToVector3.Y = A.Y
        Vector4ToVector3.Z = A.Z
    End Function
    Friend Function Vector3ToVector4(A As Vector3, W As Single) As Vector4
        Vector3ToVector4.X = A.X
        Vector3ToVector4.Y = A.Y
        Vector3ToVector4.Z = A.Z
        Vector3ToVector4.W = W
    End Function
    Friend Function Vector4ToVector2(A As Vector4) As Vector2
        Vector4ToVector2.X = A.X
        Vector4ToVector2.Y = A.Y
    End Function
    Friend Function Vector3ToVector2(A As Vector3) As Vector2
        Vector3ToVector2.X = A.X
        Vector3ToVector2.Y = A.Y
    End Function
    ''' <summary>
    ''' Keeps the rotation and scale rows and discards the translation row and the W column.
    ''' </summary>
    Friend Function Matrix4ToMatrix3(A As Matrix4) As Matrix3
        Matrix4ToMatrix3.XAxis = Vector4ToVector3(A.XAxis)
        Matrix4ToMatrix3.YAxis = Vector4ToVector3(A.YAxis)
        Matrix4ToMatrix3.ZAxis = Vector4ToVector3(A.ZAxis)
    End Function
    Friend Function PositionFromMatrix4(A As Matrix4) As Vector3
        Return Vector4ToVector3(A.WAxis)
    End Function
    ''' <summary>
    ''' For a pure rotation matrix the transpose equals the inverse.
    ''' </summary>
    Friend Function TransposeMatrix3(M As Matrix3) As Matrix3
        TransposeMatrix3.XAxis.X = M.XAxis.X
        TransposeMatrix3.XAxis.Y = M.YAxis.X
        TransposeMatrix3.XAxis.Z = M.ZAxis.X
        TransposeMatrix3.YAxis.X = M.XAxis.Y
        TransposeMatrix3.YAxis.Y = M.YAxis.Y
        TransposeMatrix3.YAxis.Z = M.ZAxis.Y
        TransposeMatrix3.ZAxis.X = M.XAxis.Z
        TransposeMatrix3.ZAxis.Y = M.YAxis.Z
        TransposeMatrix3.ZAxis.Z = M.ZAxis.Z
    End Function
    ''' <summary>
    ''' Returns where Value sits between A and B as a ratio, e.g. A=2, B=6, Value=3 gives 0.25;
    ''' equal ends return 0.5 instead of dividing by zero, and values outside A..B give ratios
    ''' outside 0..1.
    ''' </summary>
    Friend Function InverseLerp(A As Single, B As Single, Value As Single) As Single
        Dim C As Single = B - A
        If C = 0.0! Then Return 0.5! Else Return (Value - A) / (B - A)
    End Function
    ''' <summary>
    ''' A Ratio outside 0..1 extrapolates past A or B; IntersectLine2 relies on this with 100000.
    ''' </summary>
    Friend Function Lerp(A As Single, B As Single, Ratio As Single) As Single
        Return A * (1.0! - Ratio) + B * Ratio
    End Function
    Friend Function LerpVector2(A As Vector2, B As Vector2, Ratio As Single) As Vector2
        LerpVector2.X = Lerp(A.X, B.X, Ratio)
        LerpVector2.Y = Lerp(A.Y, B.Y, Ratio)
    End Function
    Friend Function LerpVector3(A As Vector3, B As Vector3, Ratio As Single) As Vector3
        LerpVector3.X = Lerp(A.X, B.X, Ratio)
        LerpVector3.Y = Lerp(A.Y, B.Y, Ratio)
        LerpVector3.Z = Lerp(A.Z, B.Z, Ratio)
    End Function
    Friend Function LerpVector4(A As Vector4, B As Vector4, Ratio As Single) As Vector4
        LerpVector4.X = Lerp(A.X, B.X, Ratio)
        LerpVector4.Y = Lerp(A.Y, B.Y, Ratio)
        LerpVector4.Z = Lerp(A.Z, B.Z, Ratio)
        LerpVector4.W = Lerp(A.W, B.W, Ratio)
    End Function
    ''' <summary>
    ''' Rows follow the row-vector convention, so rotating (0,1,0) through MulVecMat3 gives (0, cos,
    ''' sin).
    ''' </summary>
    Friend Function RotationMatrixX(Radians As Single) As Matrix3
        RotationMatrixX.XAxis = MakeVector3(1.0!, 0.0!, 0.0!)
        RotationMatrixX.YAxis = MakeVector3(0.0!, System.Math.Cos(Radians), System.Math.Sin(Radians))
        RotationMatrixX.ZAxis = MakeVector3(0.0!, -System.Math.Sin(Radians), System.Math.Cos(Radians))
    End Function
    ''' <summary>
    ''' Same row layout as the other rotation builders; this one takes the angle as Double, and the
    ''' trig results are narrowed to Single by MakeVector3.
    ''' </summary>
    Friend Function RotationMatrixY(Radians As Double) As Matrix3
        RotationMatrixY.XAxis = MakeVector3(System.Math.Cos(Radians), 0.0!, -System.Math.Sin(Radians))
        RotationMatrixY.YAxis = MakeVector3(0.0!, 1.0!, 0.0!)
        RotationMatrixY.ZAxis = MakeVector3(System.Math.Sin(Radians), 0.0!, System.Math.Cos(Radians))
    End Function
    Friend Function RotationMatrixZ(Radians As Single) As Matrix3
        RotationMatrixZ.XAxis = MakeVector3(System.Math.Cos(Radians), System.Math.Sin(Radians), 0.0!)
        RotationMatrixZ.YAxis = MakeVector3(-System.Math.Sin(Radians), System.Math.Cos(Radians), 0.0!)
        RotationMatrixZ.ZAxis = MakeVector3(0.0!, 0.0!, 1.0!)
    End Function
    ''' <summary>
    ''' Snaps a direction to the nearest of eight headings in the XZ plane, and Y is ignored; a
    ''' component beyond the threshold snaps to that axis, and otherwise one of the four normalized
    ''' diagonals such as (0.7071, 0, 0.7071) is chosen by the signs of X and Z.
    ''' </summary>
    Friend Function RoundDirection(Dir As Vector3) As Vector3
        ' X is tested before Z, so when both are past the threshold the X axis wins.
        If Dir.X > 0.92387953251129 Then Return MakeVector3(1.0!, 0.0!, 0.0!)
        If Dir.X < -0.92387953251129 Then Return MakeVector3(-1.0!, 0.0!, 0.0!)
        If Dir.Z > 0.92387953251129 Then Return MakeVector3(0.0!, 0.0!, 1.0!)
        If Dir.Z < -0.92387953251129 Then Return MakeVector3(0.0!, 0.0!, -1.0!)
        ' A zero X or Z counts as negative here, so (0,0,0) rounds to the (-1,0,-1) diagonal.
        If Dir.X > 0.0! Then
            If Dir.Z > 0.0! Then Return NormalVector3(MakeVector3(1.0!, 0.0!, 1.0!)) Else Return NormalVector3(MakeVector3(1.0!, 0.0!, -1.0!))
        Else
            If Dir.Z > 0.0! Then Return NormalVector3(MakeVector3(-1.0!, 0.0!, 1.0!)) Else Return NormalVector3(MakeVector3(-1.0!, 0.0!, -1.0!))
        End If
    End Function
    Friend Function MakeBox_FromVectors(Min As Vector3, Max As Vector3) As Box
        MakeBox_FromVectors.Min.X = Min.X
        MakeBox_FromVectors.Min.Y = Min.Y
        MakeBox_FromVectors.Min.Z = Min.Z
        MakeBox_FromVectors.Max.X = Max.X
        MakeBox_FromVectors.Max.Y = Max.Y
        MakeBox_FromVectors.Max.Z = Max.Z
    End Function
    ''' <summary>
    ''' Stores the six values as given, without sorting; see MakeBoxFromTwoPoints for the version
    ''' that orders the corners.
    ''' </summary>
    Friend Function MakeBox_FromArgs(MinX As Single, MinY As Single, MinZ As Single, MaxX As Single, MaxY As Single, MaxZ As Single) As Box
        MakeBox_FromArgs.Min.X = MinX
        MakeBox_FromArgs.Min.Y = MinY
        MakeBox_FromArgs.Min.Z = MinZ
        MakeBox_FromArgs.Max.X = MaxX
        MakeBox_FromArgs.Max.Y = MaxY
        MakeBox_FromArgs.Max.Z = MaxZ
    End Function
    Friend Function MakeMatrix3(XAxis As Vector3, YAxis As Vector3, ZAxis As Vector3) As Matrix3
        MakeMatrix3.XAxis = XAxis
        MakeMatrix3.YAxis = YAxis
        MakeMatrix3.ZAxis = ZAxis
    End Function
    Friend Function MakeMatrix4(XAxis As Vector4, YAxis As Vector4, ZAxis As Vector4, WAxis As Vector4) As Matrix4
        MakeMatrix4.XAxis = XAxis
        MakeMatrix4.YAxis = YAxis
        MakeMatrix4.ZAxis = ZAxis
        MakeMatrix4.WAxis = WAxis
    End Function
    Friend Function MakeUnitMatrix3() As Matrix3
        MakeUnitMatrix3.XAxis = MakeVector3(1.0!, 0.0!, 0.0!)
        MakeUnitMatrix3.YAxis = MakeVector3(0.0!, 1.0!, 0.0!)
        MakeUnitMatrix3.ZAxis = MakeVector3(0.0!, 0.0!, 1.0!)
    End Function
    Friend Function MakeUnitMatrix4() As Matrix4
        MakeUnitMatrix4.XAxis = MakeVector4(1.0!, 0.0!, 0.0!, 0.0!)
        MakeUnitMatrix4.YAxis = MakeVector4(0.0!, 1.0!, 0.0!, 0.0!)
        MakeUnitMatrix4.ZAxis = MakeVector4(0.0!, 0.0!, 1.0!, 0.0!)
        MakeUnitMatrix4.WAxis = MakeVector4(0.0!, 0.0!, 0.0!, 1.0!)
    End Function
    ''' <summary>
    ''' Right-handed cross product A x B; for example, (1,0,0) x (0,1,0) = (0,0,1).
    ''' </summary>
    Friend Function CrosProduct(A As Vector3, B As Vector3) As Vector3
        CrosProduct.X = A.Y * B.Z - A.Z * B.Y
        CrosProduct.Y = A.Z * B.X - A.X * B.Z
        CrosProduct.Z = A.X * B.Y - A.Y * B.X
    End Function
    Friend Function DotProduct2(A As Vector2, B As Vector2) As Single
        Return A.X * B.X + A.Y * B.Y
    End Function
    Friend Function DotProduct3(A As Vector3, B As Vector3) As Single
        Return A.X * B.X + A.Y * B.Y + A.Z * B.Z
    End Function
    Friend Function DistVector2(A As Vector2, B As Vector2) As Single
        Return AbsVector2(SubVector2(A, B))
    End Function
    Friend Function DistVector3(A As Vector3, B As Vector3) As Single
        Return AbsVector3(SubVector3(A, B))
    End Function
    Friend Function DistVector4(A As Vector4, B As Vector4) As Single
        Return AbsVector4(SubVector4(A, B))
    End Function
    ''' <summary>
    ''' Each row of A is transformed by B, so the product applies A first and then B to a row
    ''' vector.
    ''' </summary>
    Friend Function MulMatMat3(A As Matrix3, B As Matrix3) As Matrix3
        MulMatMat3.XAxis = MulVecMat3(A.XAxis, B)
        MulMatMat3.YAxis = MulVecMat3(A.YAxis, B)
        MulMatMat3.ZAxis = MulVecMat3(A.ZAxis, B)
    End Function
    ''' <summary>
    ''' Row vector times matrix: the result is V.X*XAxis + V.Y*YAxis + V.Z*ZAxis.
    ''' </summary>
    Friend Function MulVecMat3(V As Vector3, M As Matrix3) As Vector3
        MulVecMat3.X = V.X * M.XAxis.X + V.Y * M.YAxis.X + V.Z * M.ZAxis.X
        MulVecMat3.Y = V.X * M.XAxis.Y + V.Y * M.YAxis.Y + V.Z * M.ZAxis.Y
        MulVecMat3.Z = V.X * M.XAxis.Z + V.Y * M.YAxis.Z + V.Z * M.ZAxis.Z
    End Function
    Friend Function MulMatMat4(A As Matrix4, B As Matrix4) As Matrix4
        MulMatMat4.XAxis = MulVecMat4(A.XAxis, B)
        MulMatMat4.YAxis = MulVecMat4(A.YAxis, B)
        MulMatMat4.ZAxis = MulVecMat4(A.ZAxis, B)
        MulMatMat4.WAxis = MulVecMat4(A.WAxis, B)
    End Function
    ''' <summary>
    ''' With W = 1 the WAxis translation is added to the point; with W = 0 the vector is only
    ''' rotated and scaled.
    ''' </summary>
    Friend Function MulVecMat4(V As Vector4, M As Matrix4) As Vector4
        MulVecMat4.X = V.X * M.XAxis.X + V.Y * M.YAxis.X + V.Z * M.ZAxis.X + V.W * M.WAxis.X
        MulVecMat4.Y = V.X * M.XAxis.Y + V.Y * M.YAxis.Y + V.Z * M.ZAxis.Y + V.W * M.WAxis.Y
        MulVecMat4.Z = V.X * M.XAxis.Z + V.Y * M.YAxis.Z + V.Z * M.ZAxis.Z + V.W * M.WAxis.Z
        MulVecMat4.W = V.X * M.XAxis.W + V.Y * M.YAxis.W + V.Z * M.ZAxis.W + V.W * M.WAxis.W
    End Function
    ''' <summary>
    ''' Full 24-term permutation expansion of the 4x4 determinant; for an affine matrix with last
    ''' column (0,0,0,1) it equals the determinant of the upper 3x3.
    ''' </summary>
    Friend Function DeterminantMat4(M As Matrix4) As Single
        Return M.XAxis.X * M.YAxis.Y * M.ZAxis.Z * M.WAxis.W - M.XAxis.X * M.YAxis.Y * M.ZAxis.W * M.WAxis.Z - M.XAxis.X * M.ZAxis.Y * M.YAxis.Z * M.WAxis.W + M.XAxis.X * M.ZAxis.Y * M.YAxis.W * M.WAxis.Z + M.XAxis.X * M.WAxis.Y * M.YAxis.Z * M.ZAxis.W - M.XAxis.X * M.WAxis.Y * M.YAxis.W * M.ZAxis.Z - M.YAxis.X * M.XAxis.Y * M.ZAxis.Z * M.WAxis.W + M.YAxis.X * M.XAxis.Y * M.ZAxis.W * M.WAxis.Z + M.YAxis.X * M.ZAxis.Y * M.XAxis.Z * M.WAxis.W - M.YAxis.X * M.ZAxis.Y * M.XAxis.W * M.WAxis.Z - M.YAxis.X * M.WAxis.Y * M.XAxis.Z * M.ZAxis.W + M.YAxis.X * M.WAxis.Y * M.XAxis.W * M.ZAxis.Z + M.ZAxis.X * M.XAxis.Y * M.YAxis.Z * M.WAxis.W - M.ZAxis.X * M.XAxis.Y * M.YAxis.W * M.WAxis.Z - M.ZAxis.X * M.YAxis.Y * M.XAxis.Z * M.WAxis.W + M.ZAxis.X * M.YAxis.Y * M.XAxis.W * M.WAxis.Z + M.ZAxis.X * M.WAxis.Y * M.XAxis.Z * M.YAxis.W - M.ZAxis.X * M.WAxis.Y * M.XAxis.W * M.YAxis.Z - M.WAxis.X * M.XAxis.Y * M.YAxis.Z * M.ZAxis.W + M.WAxis.X * M.XAxis.Y * M.YAxis.W * M.ZAxis.Z + M.WAxis.X * M.YAxis.Y * M.XAxis.Z * M.ZAxis.W - M.WAxis.X * M.YAxis.Y * M.XAxis.W * M.ZAxis.Z - M.WAxis.X * M.ZAxis.Y * M.XAxis.Z * M.YAxis.W + M.WAxis.X * M.ZAxis.Y * M.XAxis.W * M.YAxis.Z
    End Function
    ''' <summary>
    ''' Inverts an affine matrix only: the asserts check that the last column is (0,0,0,1) in debug
    ''' builds. InvDet must be 1 over the matrix's determinant and is supplied by the caller, so a
    ''' cached value can be reused.
    ''' </summary>
    Friend Function InverseMat4_Fast(M As Matrix4, InvDet As Single) As Matrix4
        Debug.Assert(System.Math.Abs(M.XAxis.W) < 0.0001)
        Debug.Assert(System.Math.Abs(M.YAxis.W) < 0.0001)
        Debug.Assert(System.Math.Abs(M.ZAxis.W) < 0.0001)
        Debug.Assert(System.Math.Abs(M.WAxis.W - 1.0!) < 0.0001)

        ' The upper 3x3 inverse is the adjugate, the transposed cofactors, scaled by InvDet.
        InverseMat4_Fast.XAxis.X = InvDet * (M.YAxis.Y * M.ZAxis.Z - M.YAxis.Z * M.ZAxis.Y)
        InverseMat4_Fast.XAxis.Y = -InvDet * (M.XAxis.Y * M.ZAxis.Z - M.XAxis.Z * M.ZAxis.Y)
        InverseMat4_Fast.XAxis.Z = InvDet * (M.XAxis.Y * M.YAxis.Z - M.XAxis.Z * M.YAxis.Y)
        InverseMat4_Fast.XAxis.W = 0.0!

        InverseMat4_Fast.YAxis.X = -InvDet * (M.YAxis.X * M.ZAxis.Z - M.YAxis.Z * M.ZAxis.X)
        InverseMat4_Fast.YAxis.Y = InvDet * (M.XAxis.X * M.ZAxis.Z - M.XAxis.Z * M.ZAxis.X)
        InverseMat4_Fast.YAxis.Z = -InvDet * (M.XAxis.X * M.YAxis.Z - M.XAxis.Z * M.YAxis.X)
        InverseMat4_Fast.YAxis.W = 0.0!

        InverseMat4_Fast.ZAxis.X = InvDet * (M.YAxis.X * M.ZAxis.Y - M.YAxis.Y * M.ZAxis.X)
        InverseMat4_Fast.ZAxis.Y = -InvDet * (M.XAxis.X * M.ZAxis.Y - M.XAxis.Y * M.ZAxis.X)
        InverseMat4_Fast.ZAxis.Z = InvDet * (M.XAxis.X * M.YAxis.Y - M.XAxis.Y * M.YAxis.X)
        InverseMat4_Fast.ZAxis.W = 0.0!

        ' The new translation is minus the old translation run through the inverted 3x3, so a
        ' point moved by M and then by the result returns to where it started.
        InverseMat4_Fast.WAxis.X = -(M.WAxis.X * InverseMat4_Fast.XAxis.X + M.WAxis.Y * InverseMat4_Fast.YAxis.X + M.WAxis.Z * InverseMat4_Fast.ZAxis.X)
        InverseMat4_Fast.WAxis.Y = -(M.WAxis.X * InverseMat4_Fast.XAxis.Y + M.WAxis.Y * InverseMat4_Fast.YAxis.Y + M.WAxis.Z * InverseMat4_Fast.ZAxis.Y)
        InverseMat4_Fast.WAxis.Z = -(M.WAxis.X * InverseMat4_Fast.XAxis.Z + M.WAxis.Y * InverseMat4_Fast.YAxis.Z + M.WAxis.Z * InverseMat4_Fast.ZAxis.Z)
        InverseMat4_Fast.WAxis.W = 1.0!
    End Function
    ''' <summary>
    ''' A singular matrix gives a zero determinant, so the Single division yields infinity, and the
    ''' result holds infinite or NaN entries rather than raising an error.
    ''' </summary>
    Friend Function InverseMat4_Simple(M As Matrix4) As Matrix4
        Return InverseMat4_Fast(M, 1.0! / DeterminantMat4(M))
    End Function
    ''' <summary>
    ''' A zero-length input returns the fixed unit vector (0,1), so callers always get a unit-length
    ''' result and never divide by zero.
    ''' </summary>
    Friend Function NormalVector2(V As Vector2) As Vector2
        Dim L As Single = AbsVector2(V)
        If L = 0.0! Then Return MakeVector2(0.0!, 1.0!) Else Return DivVector2(V, L)
    End Function
    ''' <summary>
    ''' Same zero-length fallback as NormalVector2, here (0,0,1); GenerateNormalFromPoints and
    ''' RoundDirection inherit it.
    ''' </summary>
    Friend Function NormalVector3(V As Vector3) As Vector3
        Dim L As Single = AbsVector3(V)
        If L = 0.0! Then Return MakeVector3(0.0!, 0.0!, 1.0!) Else Return DivVector3(V, L)
    End Function
    ''' <summary>
    ''' Euclidean length; the ^ operator computes in Double, and the result is narrowed back to
    ''' Single.
    ''' </summary>
    Friend Function AbsVector2(V As Vector2) As Single
        Return System.Math.Sqrt(V.X ^ 2 + V.Y ^ 2)
    End Function
    Friend Function AbsVector3(V As Vector3) As Single
        Return System.Math.Sqrt(V.X ^ 2 + V.Y ^ 2 + V.Z ^ 2)
    End Function
    Friend Function AbsVector4(V As Vector4) As Single
        Return System.Math.Sqrt(V.X ^ 2 + V.Y ^ 2 + V.Z ^ 2 + V.W ^ 2)
    End Function
    Friend Function AddMatrix3(A As Matrix3, B As Matrix3) As Matrix3
        AddMatrix3.XAxis = AddVector3(A.XAxis, B.XAxis)
        AddMatrix3.YAxis = AddVector3(A.YAxis, B.YAxis)
        AddMatrix3.ZAxis = AddVector3(A.ZAxis, B.ZAxis)
    End Function
    Friend Function SubMatrix3(A As Matrix3, B As Matrix3) As Matrix3
        SubMatrix3.XAxis = SubVector3(A.XAxis, B.XAxis)
        SubMatrix3.YAxis = SubVector3(A.YAxis, B.YAxis)
        SubMatrix3.ZAxis = SubVector3(A.ZAxis, B.ZAxis)
    End Function
    Friend Function NegVector2(A As Vector2) As Vector2
        NegVector2.X = -A.X
        NegVector2.Y = -A.Y
    End Function
    Friend Function NegVector3(A As Vector3) As Vector3
        NegVector3.X = -A.X
        NegVector3.Y = -A.Y
        NegVector3.Z = -A.Z
    End Function
    Friend Function NegVector4(A As Vector4) As Vector4
        NegVector4.X = -A.X
        NegVector4.Y = -A.Y
        NegVector4.Z = -A.Z
        NegVector4.W = -A.W
    End Function
    Friend Function AddVector2(A As Vector2, B As Vector2) As Vector2
        AddVector2.X = A.X + B.X
        AddVector2.Y = A.Y + B.Y
    End Function
    Friend Function AddVector3(A As Vector3, B As Vector3) As Vector3
        AddVector3.X = A.X + B.X
        AddVector3.Y = A.Y + B.Y
        AddVector3.Z = A.Z + B.Z
    End Function
    Friend Function AddVector4(A As Vector4, B As Vector4) As Vector4
        AddVector4.X = A.X + B.X
        AddVector4.Y = A.Y + B.Y
        AddVector4.Z = A.Z + B.Z
        AddVector4.W = A.W + B.W
    End Function
    Friend Function SubVector2(A As Vector2, B As Vector2) As Vector2
        SubVector2.X = A.X - B.X
        SubVector2.Y = A.Y - B.Y
    End Function
    Friend Function SubVector3(A As Vector3, B As Vector3) As Vector3
        SubVector3.X = A.X - B.X
        SubVector3.Y = A.Y - B.Y
        SubVector3.Z = A.Z - B.Z
    End Function
    Friend Function SubVector4(A As Vector4, B As Vector4) As Vector4
        SubVector4.X = A.X - B.X
        SubVector4.Y = A.Y - B.Y
        SubVector4.Z = A.Z - B.Z
        SubVector4.W = A.W - B.W
    End Function
    Friend Function MulVector2(A As Vector2, S As Single) As Vector2
        MulVector2.X = A.X * S
        MulVector2.Y = A.Y * S
    End Function
    Friend Function MulVector3(A As Vector3, S As Single) As Vector3
        MulVector3.X = A.X * S
        MulVector3.Y = A.Y * S
        MulVector3.Z = A.Z * S
    End Function
    Friend Function MulVector4(A As Vector4, S As Single) As Vector4
        MulVector4.X = A.X * S
        MulVector4.Y = A.Y * S
        MulVector4.Z = A.Z * S
        MulVector4.W = A.W * S
    End Function
    Friend Function DivVector2(A As Vector2, S As Single) As Vector2
        DivVector2.X = A.X / S
        DivVector2.Y = A.Y / S
    End Function
    Friend Function DivVector3(A As Vector3, S As Single) As Vector3
        DivVector3.X = A.X / S
        DivVector3.Y = A.Y / S
        DivVector3.Z = A.Z / S
    End Function
    Friend Function DivVector4(A As Vector4, S As Single) As Vector4
        DivVector4.X = A.X / S
        DivVector4.Y = A.Y / S
        DivVector4.Z = A.Z / S
        DivVector4.W = A.W / S
    End Function

    ''' <summary>
    ''' Vector from A to B (B minus A), which is the reverse argument order of SubVector2.
    ''' </summary>
    Friend Function ToVector2(A As Vector2, B As Vector2) As Vector2
        ToVector2.X = B.X - A.X
        ToVector2.Y = B.Y - A.Y
    End Function
    Friend Function ToVector3(A As Vector3, B As Vector3) As Vector3
        ToVector3.X = B.X - A.X
        ToVector3.Y = B.Y - A.Y
        ToVector3.Z = B.Z - A.Z
    End Function
    Friend Function ToVector4(A As Vector4, B As Vector4) As Vector4
        ToVector4.X = B.X - A.X
        ToVector4.Y = B.Y - A.Y
        ToVector4.Z = B.Z - A.Z
        ToVector4.W = B.W - A.W
    End Function
    Friend Function MiddleVector2(A As Vector2, B As Vector2) As Vector2
        MiddleVector2.X = (A.X + B.X) / 2.0!
        MiddleVector2.Y = (A.Y + B.Y) / 2.0!
    End Function
    Friend Function MiddleVector3(A As Vector3, B As Vector3) As Vector3
        MiddleVector3.X = (A.X + B.X) / 2.0!
        MiddleVector3.Y = (A.Y + B.Y) / 2.0!
        MiddleVector3.Z = (A.Z + B.Z) / 2.0!
    End Function
    Friend Function MiddleVector4(A As Vector4, B As Vector4) As Vector4
        MiddleVector4.X = (A.X + B.X) / 2.0!
        MiddleVector4.Y = (A.Y + B.Y) / 2.0!
        MiddleVector4.Z = (A.Z + B.Z) / 2.0!
        MiddleVector4.W = (A.W + B.W) / 2.0!
    End Function
    ''' <summary>
    ''' Removes the component of V along N, e.g. V=(1,2,3), N=(0,0,1) gives (1,2,0); N must be unit
    ''' length, since a longer N subtracts a scaled-up component.
    ''' </summary>
    Friend Function ProjectToPlane(V As Vector3, N As Vector3) As Vector3
        Return SubVector3(V, MulVector3(N, DotProduct3(V, N)))
    End Function
    ''' <summary>
    ''' Scales each row by the matching component of S; this is diag(S) times M, so under the
    ''' row-vector convention the scale applies before M.
    ''' </summary>
    Friend Function MulMatVec3(M As Matrix3, S As Vector3) As Matrix3
        MulMatVec3.XAxis = MulVector3(M.XAxis, S.X)
        MulMatVec3.YAxis = MulVector3(M.YAxis, S.Y)
        MulMatVec3.ZAxis = MulVector3(M.ZAxis, S.Z)
    End Function
    ''' <summary>
    ''' Sorts each axis independently so that Min &lt;= Max holds whatever the order of the two
    ''' corners.
    ''' </summary>
    Friend Function MakeBoxFromTwoPoints(A As Vector3, B As Vector3) As Box
        MakeBoxFromTwoPoints.Min.X = Min_Float(A.X, B.X)
        MakeBoxFromTwoPoints.Max.X = Max_Float(A.X, B.X)
        MakeBoxFromTwoPoints.Min.Y = Min_Float(A.Y, B.Y)
        MakeBoxFromTwoPoints.Max.Y = Max_Float(A.Y, B.Y)
        MakeBoxFromTwoPoints.Min.Z = Min_Float(A.Z, B.Z)
        MakeBoxFromTwoPoints.Max.Z = Max_Float(A.Z, B.Z)
    End Function
    ''' <summary>
    ''' Grows the box just enough to include P; the box must already satisfy Min &lt;= Max, and the
    ''' assert checks afterwards that P is inside or on the boundary.
    ''' </summary>
    Friend Sub ExtendBoxUsingPoint(P As Vector3, ByRef B As Box)
        If P.X < B.Min.X Then B.Min.X = P.X
        If P.Y < B.Min.Y Then B.Min.Y = P.Y
        If P.Z < B.Min.Z Then B.Min.Z = P.Z

        If P.X > B.Max.X Then B.Max.X = P.X
        If P.Y > B.Max.Y Then B.Max.Y = P.Y
        If P.Z > B.Max.Z Then B.Max.Z = P.Z

        Debug.Assert(PointTouchesBox(P, B))
    End Sub
    ''' <summary>
    ''' Strict comparisons: boxes that only share a face, e.g. A.Max.X = B.Min.X = 1, do not
    ''' overlap, although BoxesTouches reports them as touching.
    ''' </summary>
    Friend Function BoxesOverlaps(A As Box, B As Box) As Boolean
        Return (A.Max.X > B.Min.X) And (A.Min.X < B.Max.X) And (A.Max.Y > B.Min.Y) And (A.Min.Y < B.Max.Y) And (A.Max.Z > B.Min.Z) And (A.Min.Z < B.Max.Z)
    End Function
    Friend Function BoxesTouches(A As Box, B As Box) As Boolean
        Return (A.Max.X >= B.Min.X) And (A.Min.X <= B.Max.X) And (A.Max.Y >= B.Min.Y) And (A.Min.Y <= B.Max.Y) And (A.Max.Z >= B.Min.Z) And (A.Min.Z <= B.Max.Z)
    End Function
    ''' <summary>
    ''' Exclusive test: a point on the surface is not inside, whereas PointTouchesBox counts it.
    ''' </summary>
    Friend Function PointIsInBox(P As Vector3, B As Box) As Boolean
        Return (P.X > B.Min.X) And (P.X < B.Max.X) And (P.Y > B.Min.Y) And (P.Y < B.Max.Y) And (P.Z > B.Min.Z) And (P.Z < B.Max.Z)
    End Function
    Friend Function PointTouchesBox(P As Vector3, B As Box) As Boolean
        Return (P.X >= B.Min.X) And (P.X <= B.Max.X) And (P.Y >= B.Min.Y) And (P.Y <= B.Max.Y) And (P.Z >= B.Min.Z) And (P.Z <= B.Max.Z)
    End Function
    ''' <summary>
    ''' Offsets a box given in local coordinates by P; it does not sort the corners.
    ''' </summary>
    Friend Function MoveBox(P As Vector3, B As Box) As Box
        MoveBox = MakeBox_FromArgs(P.X + B.Min.X, P.Y + B.Min.Y, P.Z + B.Min.Z, P.X + B.Max.X, P.Y + B.Max.Y, P.Z + B.Max.Z)
    End Function
    Friend Function GetBoxCenter(B As Box) As Vector3
        Return MakeVector3((B.Min.X + B.Max.X) / 2.0!, (B.Min.Y + B.Max.Y) / 2.0!, (B.Min.Z + B.Max.Z) / 2.0!)
    End Function
    ''' <summary>
    ''' Clamps each coordinate into the box's range, so a point already inside is returned
    ''' unchanged, and an outside point lands on the nearest face, edge or corner.
    ''' </summary>
    Friend Function ClosestPointAtBox(P As Vector3, B As Box) As Vector3
        ClosestPointAtBox = P
        If ClosestPointAtBox.X < B.Min.X Then ClosestPointAtBox.X = B.Min.X
        If ClosestPointAtBox.X > B.Max.X Then ClosestPointAtBox.X = B.Max.X
        If ClosestPointAtBox.Y < B.Min.Y Then ClosestPointAtBox.Y = B.Min.Y
        If ClosestPointAtBox.Y > B.Max.Y Then ClosestPointAtBox.Y = B.Max.Y
        If ClosestPointAtBox.Z < B.Min.Z Then ClosestPointAtBox.Z = B.Min.Z
        If ClosestPointAtBox.Z > B.Max.Z Then ClosestPointAtBox.Z = B.Max.Z
    End Function
    ''' <summary>
    ''' Accumulates A += B*S, e.g. position += velocity * time step; the vector versions apply it
    ''' per component through ByRef fields.
    ''' </summary>
    Friend Sub Increase(ByRef A As Single, B As Single, S As Single)
        A = A + (B * S)
    End Sub
    Friend Sub IncreaseVector2(ByRef A As Vector2, B As Vector2, S As Single)
        Increase(A.X, B.X, S)
        Increase(A.Y, B.Y, S)
    End Sub
    Friend Sub IncreaseVector3(ByRef A As Vector3, B As Vector3, S As Single)
        Increase(A.X, B.X, S)
        Increase(A.Y, B.Y, S)
        Increase(A.Z, B.Z, S)
    End Sub
    Friend Sub IncreaseVector4(ByRef A As Vector4, B As Vector4, S As Single)
        Increase(A.X, B.X, S)
        Increase(A.Y, B.Y, S)
        Increase(A.Z, B.Z, S)
        Increase(A.W, B.W, S)
    End Sub
    ''' <summary>
    ''' Steps RefValue towards Target by at most MaxMove and snaps exactly onto it once within
    ''' reach; for example, with Target 10 and MaxMove 3, 0 becomes 3, while 9 becomes 10 because
    ''' neither branch fires.
    ''' </summary>
    Friend Sub MoveCloserLinear(ByRef RefValue As Single, Target As Single, MaxMove As Single)
        If RefValue + MaxMove < Target Then
            RefValue = RefValue + MaxMove
            Exit Sub
        End If
        If RefValue - MaxMove > Target Then
            RefValue = RefValue - MaxMove
            Exit Sub
        End If
        RefValue = Target
    End Sub
    ''' <summary>
    ''' Splits the approach into Iterations sub-steps, each allowed to move the squared remaining
    ''' distance times Strength/Iterations, so distant values move fast and near ones slow; for
    ''' Target 2, Strength 0.5 and two iterations, 0 moves 1 to 1 and then 0.25 to 1.25. With
    ''' Iterations below 1 the loop does not run and RefValue is unchanged.
    ''' </summary>
    Friend Sub MoveCloserSquareDistance(ByRef RefValue As Single, Target As Single, Strength As Single, Iterations As Long)
        For i As Long = 1 To Iterations
            MoveCloserLinear(RefValue, Target, ((Target - RefValue) ^ 2) * (Strength / Iterations))
        Next
    End Sub
End Module
