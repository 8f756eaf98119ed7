''' <summary>
''' Wraps the graphics engine object on frmMain.DGE so the editor can load and delete models and
''' instances, place cameras, set instance axes and apply forces to rigid bodies. Values travel
''' through two engine buffers: a string buffer filled or read one character at a time, and a matrix
''' buffer of numbered X/Y/Z/W slots that the engine's "_Out" calls fill. Each "_InSB" call must
''' come right after InsertStringToEngine, and each matrix-buffer read right after the call that
''' fills it. Most wrappers end with RE, which shows any queued engine messages, while IE drains
''' them silently. The module also builds 3x3 axis systems from angles or from direction vectors.
''' </summary>
Module EngineShell
#Region "Engine Integration Functions"
    ''' <summary>
    ''' The first message is read before the loop so messages are joined by blank lines with no
    ''' leading separator; any queued message shows a critical box and then fails a debug assertion,
    ''' so debug builds stop on every engine message.
    ''' </summary>
    Friend Sub RE() 'report engine error
        If (frmMain.DGE.Message_GetCount > 0) Then
            frmMain.DGE.Message_GetContent_OutSB()
            Dim TEXT As String = GetStringFromEngine()
            While frmMain.DGE.Message_GetCount > 0
                frmMain.DGE.Message_GetContent_OutSB()
                TEXT &= vbCrLf & vbCrLf & GetStringFromEngine()
            End While
            MsgBox(TEXT, MsgBoxStyle.Critical, "Messages from the graphics engine!")
            Debug.Assert(False)

        End If
    End Sub
    ''' <summary>
    ''' Discards queued messages unread, for callers that judge failure from a return value, as
    ''' LoadModel does.
    ''' </summary>
    Friend Sub IE() 'ignore engine error
        While frmMain.DGE.Message_GetCount > 0
            frmMain.DGE.Message_GetContent_OutSB()
        End While
    End Sub
    ''' <summary>
    ''' The path is joined to the application's own folder, not the process's current directory.
    ''' </summary>
    Friend Sub SetRelativeWorkingDirectory(ByRef RelativePath As String)
        InsertStringToEngine(My.Application.Info.DirectoryPath & "\" & RelativePath)
        frmMain.DGE.Engine_SetCurrentDirectory_InSB()
        RE()
    End Sub
    ''' <summary>
    ''' The length is set first so the buffer holds exactly Len(T) codes, written at 1-based indices
    ''' to match Mid; Asc gives the ANSI code, so characters outside the code page may not survive.
    ''' </summary>
    Friend Sub InsertStringToEngine(ByRef T As String) 'write to the string buffer of the engine ready to send to the engine
        frmMain.DGE.SetLengthOfStringBuffer(Len(T))
        Dim I As Integer
        For I = 1 To Len(T)
            frmMain.DGE.WriteToStringBuffer(I, Asc(Mid(T, I, 1)))
        Next I
    End Sub
    ''' <summary>
    ''' Reverses InsertStringToEngine; an empty buffer gives "".
    ''' </summary>
    Friend Function GetStringFromEngine() As String
        GetStringFromEngine = ""
        Dim I As Integer
        For I = 1 To frmMain.DGE.GetLengthOfStringBuffer()
            GetStringFromEngine &= Chr(frmMain.DGE.ReadFromStringBuffer(I))
        Next I
    End Function
    ''' <summary>
    ''' Only valid straight after an engine call that writes a vector into the first slot row.
    ''' </summary>
    Friend Function GetVector2FromMatrixBuffer() As Vector2
        Return MakeVector2(frmMain.DGE.GetX1, frmMain.DGE.GetY1)
    End Function
    Friend Function GetVector3FromMatrixBuffer() As Vector3
        Return MakeVector3(frmMain.DGE.GetX1, frmMain.DGE.GetY1, frmMain.DGE.GetZ1)
    End Function
    ''' <summary>
    ''' Reads the second slot row, for engine calls that output two vectors.
    ''' </summary>
    Friend Function GetSecondVector3FromMatrixBuffer() As Vector3
        Return MakeVector3(frmMain.DGE.GetX2, frmMain.DGE.GetY2, frmMain.DGE.GetZ2)
    End Function
    Friend Function GetVector4FromMatrixBuffer() As Vector4
        Return MakeVector4(frmMain.DGE.GetX1, frmMain.DGE.GetY1, frmMain.DGE.GetZ1, frmMain.DGE.GetW1)
    End Function
    ''' <summary>
    ''' Slot rows 1 to 3 become the three vectors in order.
    ''' </summary>
    Friend Function GetMatrix3FromMatrixBuffer() As Matrix3
        Return MakeMatrix3(MakeVector3(frmMain.DGE.GetX1, frmMain.DGE.GetY1, frmMain.DGE.GetZ1), MakeVector3(frmMain.DGE.GetX2, frmMain.DGE.GetY2, frmMain.DGE.GetZ2), MakeVector3(frmMain.DGE.GetX3, frmMain.DGE.GetY3, frmMain.DGE.GetZ3))
    End Function
    Friend Function GetMatrix4FromMatrixBuffer() As Matrix4
        Return MakeMatrix4(MakeVector4(frmMain.DGE.GetX1, frmMain.DGE.GetY1, frmMain.DGE.GetZ1, frmMain.DGE.GetW1), MakeVector4(frmMain.DGE.GetX2, frmMain.DGE.GetY2, frmMain.DGE.GetZ2, frmMain.DGE.GetW2), MakeVector4(frmMain.DGE.GetX3, frmMain.DGE.GetY3, frmMain.DGE.GetZ3, frmMain.DGE.GetW3), MakeVector4(frmMain.DGE.GetX4, frmMain.DGE.GetY4, frmMain.DGE.GetZ4, frmMain.DGE.GetW4))
    End Function
    ''' <summary>
    ''' Errors are checked once after all three writes, so a message from any of them is shown
    ''' together.
    ''' </summary>
    Friend Sub SetInstanceAxisSystem(ByVal Instance As Integer, ByVal System As Matrix3)
        frmMain.DGE.Instance_SetXAxis(Instance, System.XAxis.X, System.XAxis.Y, System.XAxis.Z)
        frmMain.DGE.Instance_SetYAxis(Instance, System.YAxis.X, System.YAxis.Y, System.YAxis.Z)
        frmMain.DGE.Instance_SetZAxis(Instance, System.ZAxis.X, System.ZAxis.Y, System.ZAxis.Z)
        RE()
    End Sub
    ''' <summary>
    ''' Angles are radians; Z is the facing direction. Longitude 0, latitude 0 gives the identity
    ''' axes; longitude pi/2, latitude 0 gives X=(0,0,-1), Y=(0,1,0), Z=(1,0,0).
    ''' </summary>
    Friend Function MakeAxisSystem_Polar(ByVal Longitude As Single, ByVal Lattitude As Single) As Matrix3
        MakeAxisSystem_Polar.XAxis.X = System.Math.Cos(Longitude)
        MakeAxisSystem_Polar.XAxis.Y = 0
        MakeAxisSystem_Polar.XAxis.Z = -System.Math.Sin(Longitude)

        MakeAxisSystem_Polar.YAxis.X = System.Math.Sin(Longitude) * -System.Math.Sin(Lattitude)
        MakeAxisSystem_Polar.YAxis.Y = System.Math.Cos(Lattitude)
        MakeAxisSystem_Polar.YAxis.Z = System.Math.Cos(Longitude) * -System.Math.Sin(Lattitude)

        MakeAxisSystem_Polar.ZAxis.X = System.Math.Sin(Longitude) * System.Math.Cos(Lattitude)
        MakeAxisSystem_Polar.ZAxis.Y = System.Math.Sin(Lattitude)
        MakeAxisSystem_Polar.ZAxis.Z = System.Math.Cos(Longitude) * System.Math.Cos(Lattitude)
    End Function
    ''' <summary>
    ''' Forward keeps its direction as Z; Up only hints where Y goes, since Y is rebuilt from Z and
    ''' X so it is perpendicular to both even when Up is not.
    ''' </summary>
    Friend Function MakeAxisSystem_Orthogonalized(ByVal Forward As Vector3, ByVal Up As Vector3) As Matrix3
        Dim F As Vector3 = NormalVector3(Forward)
        MakeAxisSystem_Orthogonalized.ZAxis = F
        MakeAxisSystem_Orthogonalized.XAxis = NormalVector3(CrosProduct(NormalVector3(Up), F))
        MakeAxisSystem_Orthogonalized.YAxis = NormalVector3(CrosProduct(F, MakeAxisSystem_Orthogonalized.XAxis))
    End Function
    Friend Function MakeAxisSystem_DirectedUp(ByVal Direction As Vector3, ByVal CameraDirection As Vector3) As Matrix3
        Dim A1, A2 As Matrix3
        Dim V As Vector3 = NormalVector3(Direction)
        ' When Direction lies within about 37 degrees of vertical, world up is nearly parallel to
        ' it, so the camera's horizontal heading is used as the up hint instead.
        If V.Y < -0.8 Or V.Y > 0.8 Then
            A1 = MakeAxisSystem_Orthogonalized(V, NormalVector3(MakeVector3(CameraDirection.X, 0, CameraDirection.Z)))
        Else
            A1 = MakeAxisSystem_Orthogonalized(V, MakeVector3(0, 1, 0))
        End If
        ' Swapping Y and Z flips handedness and negating X flips it back, leaving a system whose Y
        ' axis follows Direction.
        A2.XAxis = NegVector3(A1.XAxis)
        A2.YAxis = A1.ZAxis
        A2.ZAxis = A1.YAxis
        Return A2
    End Function
    Friend Function GetVelocityAtPointFromRigidBody(ByVal RigidBody As Integer, ByVal WorldSpacePoint As Vector3) As Vector3
        frmMain.DGE.RigidBody_GetVelocityAtPoint_OutV3(RigidBody, WorldSpacePoint.X, WorldSpacePoint.Y, WorldSpacePoint.Z)
        ' Read before RE runs, so a value is returned even when an error is reported.
        GetVelocityAtPointFromRigidBody = GetVector3FromMatrixBuffer()
        RE()
    End Function
    Friend Sub ApplyForce_Linear(ByVal RigidBody As Integer, ByVal Acc As Vector3)
        frmMain.DGE.RigidBody_Dynamic_ApplyForce_Linear(RigidBody, Acc.X, Acc.Y, Acc.Z)
        RE()
    End Sub
    Friend Sub ApplyForce_Angular(ByVal RigidBody As Integer, ByVal Acc As Vector3)
        frmMain.DGE.RigidBody_Dynamic_ApplyForce_Angular(RigidBody, Acc.X, Acc.Y, Acc.Z)
        RE()
    End Sub
    ''' <summary>
    ''' Size is max corner minus min corner; each corner is read right after its own query.
    ''' </summary>
    Friend Function GetDimensionsFromModel(ByVal Model As Integer) As Vector3
        Dim BoxMin, BoxMax As Vector3
        frmMain.DGE.Model_GetBoundingBoxMinimum_OutV3(Model)
        BoxMin = GetVector3FromMatrixBuffer()
        RE()
        frmMain.DGE.Model_GetBoundingBoxMaximum_OutV3(Model)
        BoxMax = GetVector3FromMatrixBuffer()
        RE()
        GetDimensionsFromModel = SubVector3(BoxMax, BoxMin)
    End Function
    Friend Function LoadModel(ByVal Filename As String) As Integer
        InsertStringToEngine(Filename)
        LoadModel = frmMain.DGE.Model_LoadFromFile_InSB
        ' IE instead of RE keeps a missing file silent; any result of zero or below becomes the
        ' single Model_NotFound value.
        IE()
        If LoadModel <= 0 Then
            LoadModel = GlobalData.Model_NotFound
        End If
    End Function
    ''' <summary>
    ''' ByRef lets the caller's handle be reset to 0, so a second call does nothing.
    ''' </summary>
    Friend Sub SafeDeleteInstance(ByRef InstanceRef As Integer)
        If InstanceRef > 0 Then
            frmMain.DGE.Instance_Delete(InstanceRef)
            RE()
            InstanceRef = 0
        End If
    End Sub
    ''' <summary>
    ''' The handle is cleared even when nothing was deleted, including the Model_NotFound value.
    ''' </summary>
    Friend Sub SafeDeleteModel(ByRef ModelRef As Integer)
        If ModelRef > 0 And ModelRef <> GlobalData.Model_NotFound Then
            frmMain.DGE.Model_Delete(ModelRef)
            RE()
        End If
        ModelRef = 0
    End Sub
    Friend Sub PlaceCameraUsingDirection(ByVal Camera As Integer, ByVal Position As Vector3, ByVal Direction As Vector3, ByVal Up As Vector3)
        ' The engine takes a target point: position (1,2,3) with direction (0,0,1) gives target
        ' (1,2,4).
        frmMain.DGE.Camera_Place(Camera, Position.X, Position.Y, Position.Z, Position.X + Direction.X, Position.Y + Direction.Y, Position.Z + Direction.Z, Up.X, Up.Y, Up.Z)
        RE()
    End Sub
    Friend Function CameraHasVerticalFOV(ByVal CameraRef As Integer) As Boolean
        ' Any nonzero engine result counts as vertical.
        CameraHasVerticalFOV = (Not frmMain.DGE.Camera_IsFieldOfViewVertical(CameraRef) = 0)
        RE()
    End Function
    Friend Sub SetVisibility(ByVal Instance As Integer, ByVal Visible As Boolean)
        ' CInt(True) is -1 and CInt(False) is 0; both slots 0 and 1 get the same value.
        frmMain.DGE.Instance_SetVisibility(Instance, 0, CInt(Visible))
        RE()
        frmMain.DGE.Instance_SetVisibility(Instance, 1, CInt(Visible))
        RE()
    End Sub
    Friend Function StartEngine() As Boolean
        ' A nonzero result means success; startup messages are shown afterwards.
        StartEngine = frmMain.DGE.Engine_Initiate <> 0
        RE()
    End Function
#End Region
End Module
