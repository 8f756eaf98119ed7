''' <summary>
''' Owns the editor's four viewports and toolbar, and routes engine input, tool actions and redraws
''' through them. Components_Init gives each Comp_Surface a copy of one camera handle (top, right,
''' back, perspective), so those handles must be set beforehand. It adds the components in CompIndex
''' order, which ActiveComponent relies on. Mouse events are hit-tested from the last component to
''' the first. Presses and drags drive ToolDown and ToolDrag for the active view, and the timer tick
''' runs Update3DCursor, which raycasts from the perspective camera to place the cursor instance and
''' set HoverItem, and then keyboard flying. Most handlers only set NeedToRedraw, and
''' Components_Redraw consumes it, composites every visible component and presents the frame.
''' </summary>
Module ComponentManager

    ''' <summary>
    ''' Components_Init adds entries so that each list index equals its CompIndex value.
    ''' ActiveComponent, the active flag passed to Draw and the toolbar check in mouse-move all
    ''' depend on that.
    ''' </summary>
    Private Components As New List(Of Comp_Abstract)

    Enum CompIndex
        UpperLeft = 0
        UpperRight = 1
        LowerLeft = 2
        LowerRight = 3
        Toolbar = 4
    End Enum
    ''' <summary>
    ''' This is an index into Components for the view that gets wheel, drag, key and tool actions.
    ''' It changes only on mouse moves with no button held.
    ''' </summary>
    Friend ActiveComponent As Integer = CompIndex.LowerRight
    Friend Toolbar As New Comp_Toolbar
    Friend UpperLeftSurface As New Comp_Surface
    Friend UpperRightSurface As New Comp_Surface
    Friend LowerLeftSurface As New Comp_Surface
    Friend LowerRightSurface As New Comp_Surface

    ''' <summary>
    ''' In the handlers here, only MoveSelected (flat views) and SelectionCursor and CreateItem
    ''' (perspective view) have any effect.
    ''' </summary>
    Friend Tool As ToolAction
    Enum ToolAction As Integer
        SelectionCursor = 0
        CreateItem = 1
        MoveSelected = 2
        RotateSelected = 3
        ScaleSelected = 4
    End Enum

    ''' <summary>
    ''' This holds the last cursor placement from Update3DCursor. Exist is False when the ray hit
    ''' nothing, and CreateItem then places the new item at the origin instead.
    ''' </summary>
    Friend Place As Location
    Structure Location
        Dim Pos As Math.Vector3
        Dim AxisSystem As Math.Matrix3
        Dim Exist As Boolean
    End Structure

    Friend DrawSurface_Final As Integer

    Structure FlatCamera
        Dim CameraRef As Integer
        Dim Pos As Math.Vector3
        Dim Direction As Math.Vector3
        Dim Up As Math.Vector3
        ''' <summary>
        ''' Zoom is doubled or halved per wheel step, and pixel drag offsets are divided by it to
        ''' get world units.
        ''' </summary>
        Dim Zoom As Single
    End Structure
    Structure MovingCamera
        Dim CameraRef As Integer
        Dim Pos As Math.Vector3
        Dim Longitude As Single
        Dim Lattitude As Single
    End Structure

    ''' <summary>
    ''' Input handlers set this flag, and Components_Redraw clears it only after a full composite.
    ''' </summary>
    Friend NeedToRedraw As Boolean

    Friend TopCamera As FlatCamera
    Friend RightCamera As FlatCamera
    Friend BackCamera As FlatCamera
    Friend PerspectiveCamera As MovingCamera

    Friend Sub Components_Init()
        DrawSurface_Final = frmMain.DGE.DrawSurface_GetFinalOutput
        EngineShell.RE()

        ' These are value copies, so the camera structures' CameraRef must be assigned before
        ' Init, and reassigning them later does not reach the surfaces.
        UpperLeftSurface.CameraRef = TopCamera.CameraRef
        UpperRightSurface.CameraRef = RightCamera.CameraRef
        LowerLeftSurface.CameraRef = BackCamera.CameraRef
        LowerRightSurface.CameraRef = PerspectiveCamera.CameraRef

        Toolbar.InitTools()

        Components.Add(UpperLeftSurface)
        Components.Add(UpperRightSurface)
        Components.Add(LowerLeftSurface)
        Components.Add(LowerRightSurface)
        Components.Add(Toolbar)

        ' With automatic swapping off, the Engine_UpdateSwapChain call in Components_Redraw is
        ' what presents each frame.
        frmMain.DGE.Engine_SetAutomaticSwapChain(False)
    End Sub
    Friend Sub Components_Redraw()
        If NeedToRedraw Then
            frmMain.DGE.DrawSurface_FillWithColor(DrawSurface_Final, 0.2, 0.23, 0.23, 1)
            EngineShell.RE()

            For Index As Integer = 0 To Components.Count - 1
                ' Components are drawn in list order onto one surface, so the toolbar is drawn
                ' over the views, and only the component at ActiveComponent gets True.
                If Components(Index).Visible Then Components(Index).Draw(Index = ActiveComponent, DrawSurface_Final)
            Next

            frmMain.DGE.Engine_UpdateSwapChain()
            NeedToRedraw = False
        End If
    End Sub
    Friend Sub Components_Resize()
        ' The redraw flag is set first, so the next Components_Redraw uses the new surfaces that
        ' each Comp_Surface.Resize creates.
        NeedToRedraw = True

        For Index As Integer = 0 To Components.Count - 1
            Components(Index).Resize()
        Next
    End Sub

    ''' <summary>
    ''' Builds a world-space ray through a mouse pixel from the perspective camera's 4×4 system. M3
    ''' supplies the rotation and WAxis the position. HF and VF are the half-extents of the view at
    ''' depth 1, one taken from the field of view and the other scaled by the aspect ratio. For
    ''' example, with a vertical 90° view at 800×600, VF = 1 and HF ≈ 1.333. The centre pixel (400,
    ''' 300) maps to direction (0, 0, 1), straight along the camera's Z axis, and (0, 0) maps to
    ''' (-1.333, 1, 1). Both endpoints are that direction scaled by a clip distance, rotated by M3
    ''' and offset by the camera position.
    ''' </summary>
    Friend Function GetLineFromMousePosition(ByRef CameraRef As Integer,
                                             ByVal WindowWidth As Integer, ByVal WindowHegiht As Integer, ByVal MouseX As Integer, ByVal MouseY As Integer,
                                             ByVal NearClipDistance As Single, ByVal FarClipDistance As Single) As Math.Line3
        ' The next line reads this call's result back from EngineShell's matrix buffer, so the two
        ' calls stay adjacent.
        frmMain.DGE.Camera_Get4x4System_OutM4(PerspectiveCamera.CameraRef)
        Dim MatrixBuffer As Math.Matrix4 = EngineShell.GetMatrix4FromMatrixBuffer()
        EngineShell.RE()
        Dim M3 As Math.Matrix3 = Math.Matrix4ToMatrix3(MatrixBuffer)

        Dim FoV As Single = frmMain.DGE.Camera_GetFieldOfViewInRadians(PerspectiveCamera.CameraRef)
        EngineShell.RE()
        Dim HF As Single
        Dim VF As Single
        If frmMain.DGE.Camera_IsFieldOfViewVertical(PerspectiveCamera.CameraRef) Then
            VF = System.Math.Tan(FoV / 2)
            HF = VF / WindowHegiht * WindowWidth
        Else
            HF = System.Math.Tan(FoV / 2)
            VF = HF / WindowWidth * WindowHegiht
        End If

        Dim Pos As Math.Vector2 = Math.MakeVector2(MouseX / WindowWidth, MouseY / WindowHegiht)
        ' This maps 0..1 to -1..1 and flips Y, because screen Y grows downward while camera Y
        ' points up.
        Dim Pos01 As Math.Vector2 = Math.MakeVector2(Pos.X * 2 - 1, 1 - Pos.Y * 2)
        Dim Pos11 As Math.Vector3 = Math.MakeVector3(Pos01.X * HF, Pos01.Y * VF, 1)

        Dim Line As Math.Line3
        Line.StartPoint = Math.AddVector3(Math.Vector4ToVector3(MatrixBuffer.WAxis), Math.MulVecMat3(Math.MulVector3(Pos11, NearClipDistance), M3))
        Line.EndPoint = Math.AddVector3(Math.Vector4ToVector3(MatrixBuffer.WAxis), Math.MulVecMat3(Math.MulVector3(Pos11, FarClipDistance), M3))
        Return Line
    End Function

    Friend Sub Components_MouseDown(ByVal e As AxQuareVik._DDFPGEEvents_MouseDownEvent)
        If GlobalData.World IsNot Nothing Then
            ' The loop goes from last to first, so the toolbar, added last, wins where rectangles
            ' overlap, and only the first component containing the point gets the event.
            For Index As Integer = Components.Count - 1 To 0 Step -1
                If Not LayoutManager.Rect_Inside(Components(Index).Location, e.x, e.y) Then Continue For

                Components(Index).Event_MouseDown(e)
                Exit For
            Next

            ' These steps run even when no component was hit, and only when a world is loaded.
            ' Storing LastMousePos here makes the first drag offset measure from the press point.
            Place3DCursor(e.x, e.y)
            ToolDown(e.button)
            NeedToRedraw = True
            LastMousePos = Math.MakeVector2(e.x, e.y)
        End If
    End Sub
    Friend Sub Components_MouseMove(ByVal e As AxQuareVik._DDFPGEEvents_MouseMoveEvent)
        For Index As Integer = Components.Count - 1 To 0 Step -1
            If Not LayoutManager.Rect_Inside(Components(Index).Location, e.x, e.y) Then Continue For

            ' Active focus changes only while no button is down, so a drag that leaves its view
            ' keeps acting on the view it started in.
            If e.button = 0 Then ActiveComponent = Index
            Components(Index).Event_MouseMove(e)
            ' Toolbar hover is cleared only when the pointer is over some other component. Outside
            ' every rectangle, it is left as it was.
            If Index <> CompIndex.Toolbar Then Toolbar.HoverIndex = -1
            Exit For
        Next

        Place3DCursor(e.x, e.y)
        ' The offset is the pixel movement since the previous mouse event. For example, (100, 100)
        ' to (104, 98) gives (4, -2). LastMousePos is updated even with no button held.
        If e.button > 0 Then ToolDrag(e.button, Math.MakeVector2(e.x - LastMousePos.X, e.y - LastMousePos.Y))
        LastMousePos = Math.MakeVector2(e.x, e.y)
    End Sub
    Friend Sub Components_MouseUp(ByVal e As AxQuareVik._DDFPGEEvents_MouseUpEvent)
        For Index As Integer = Components.Count - 1 To 0 Step -1
            If Not LayoutManager.Rect_Inside(Components(Index).Location, e.x, e.y) Then Continue For

            Components(Index).Event_MouseUp(e)
            Exit Sub
        Next
    End Sub

    Dim CursorX As Integer
    Dim CursorY As Integer
    Friend CursorNeedUpdate As Boolean
    Private Sub Place3DCursor(ByVal X As Integer, ByVal Y As Integer)
        ' This only flags the cursor as dirty, and the raycast waits for Update3DCursor on the
        ' next Components_TimeEvents tick.
        If CursorX <> X Or CursorY <> Y Then CursorNeedUpdate = True
        CursorX = X
        CursorY = Y
    End Sub
    ''' <summary>
    ''' HoverItem is an index into World.Items, and -1 means nothing is hovered.
    ''' </summary>
    Friend HoverItem As Integer = -1
    Private Sub SetHoverItem(ByVal ItemIndex As Integer)
        ' An unchanged index returns early, so repeated hits on one item do no highlight work.
        If GlobalData.World Is Nothing Or HoverItem = ItemIndex Then Exit Sub

        ' The range check covers an old index that the current item list no longer reaches.
        If HoverItem > -1 And HoverItem < GlobalData.World.Items.Count Then GlobalData.World.Items(HoverItem).SetHighLighted(False)
        ' AndAlso keeps Items(ItemIndex) from being read out of range. Locked or invalid items
        ' leave HoverItem at -1.
        If ItemIndex > -1 And ItemIndex < GlobalData.World.Items.Count AndAlso Not GlobalData.World.Items(ItemIndex).Locked Then
            GlobalData.World.Items(ItemIndex).SetHighLighted(True)
            HoverItem = ItemIndex
        Else
            HoverItem = -1
        End If
    End Sub
    Private Sub ZoomFlatCamera(ByRef Camera As FlatCamera, ByVal Delta As Integer)
        If Delta > 0 Then
            ' Only the sign of Delta matters. For example, Zoom 4 goes to 8 on a forward step and
            ' to 2 on a backward step, limited by Math.Clamp with the bounds 1 and 30 * 65536.
            Camera.Zoom = Math.Clamp(1, Camera.Zoom * 2, 30 * 65536)
        ElseIf Delta < 0 Then
            Camera.Zoom = Math.Clamp(1, Camera.Zoom / 2, 30 * 65536)
        End If
    End Sub
    Friend Sub Components_Scroll(ByVal e As MouseEventArgs)
        ' The perspective view and the toolbar have no zoom, but a redraw is still requested.
        Select Case ActiveComponent
            Case CompIndex.UpperLeft
                ZoomFlatCamera(TopCamera, e.Delta)
            Case CompIndex.UpperRight
                ZoomFlatCamera(RightCamera, e.Delta)
            Case CompIndex.LowerLeft
                ZoomFlatCamera(BackCamera, e.Delta)
        End Select

        NeedToRedraw = True
    End Sub

    Dim LastMousePos As Math.Vector2
    ''' <summary>
    ''' Button 1 with MoveSelected moves the selection in the view's plane. Button 2 pans a flat
    ''' camera, using signs opposite to the selection move for the same drag, or turns the
    ''' perspective camera. Pixels become world units through 2 / Zoom, so a 10-pixel drag at Zoom 4
    ''' gives 5 units.
    ''' </summary>
    Private Sub ToolDrag(ByVal Button As Short, ByVal Offset As Math.Vector2)
        If GlobalData.World Is Nothing Then Exit Sub

        Select Case ActiveComponent
            Case CompIndex.UpperLeft
                If Button = 1 Then
                    Select Case Tool
                        Case ToolAction.SelectionCursor
                        Case ToolAction.CreateItem
                        Case ToolAction.MoveSelected
                            ' In the top view, screen X maps to world X, and screen Y (downward)
                            ' maps to world -Z.
                            GlobalData.World.MoveSelected(Math.MakeVector3(Offset.X * 2 / TopCamera.Zoom, 0, -Offset.Y * 2 / TopCamera.Zoom))
                        Case ToolAction.RotateSelected
                        Case ToolAction.ScaleSelected
                    End Select
                ElseIf Button = 2 Then
                    TopCamera.Pos.X -= Offset.X * 2 / TopCamera.Zoom
                    TopCamera.Pos.Z += Offset.Y * 2 / TopCamera.Zoom
                End If
            Case CompIndex.UpperRight
                If Button = 1 Then
                    Select Case Tool
                        Case ToolAction.SelectionCursor
                        Case ToolAction.CreateItem
                        Case ToolAction.MoveSelected
                            ' In the right view, screen X maps to world Z, and screen Y maps to
                            ' world -Y.
                            GlobalData.World.MoveSelected(Math.MakeVector3(0, -Offset.Y * 2 / RightCamera.Zoom, Offset.X * 2 / RightCamera.Zoom))
                        Case ToolAction.RotateSelected
                        Case ToolAction.ScaleSelected
                    End Select
                ElseIf Button = 2 Then
                    RightCamera.Pos.Z -= Offset.X * 2 / RightCamera.Zoom
                    RightCamera.Pos.Y += Offset.Y * 2 / RightCamera.Zoom
                End If
            Case CompIndex.LowerLeft
                If Button = 1 Then
                    Select Case Tool
                        Case ToolAction.SelectionCursor
                        Case ToolAction.CreateItem
                        Case ToolAction.MoveSelected
                            ' In the back view, screen X maps to world X, and screen Y maps to
                            ' world -Y.
                            GlobalData.World.MoveSelected(Math.MakeVector3(Offset.X * 2 / BackCamera.Zoom, -Offset.Y * 2 / BackCamera.Zoom, 0))
                        Case ToolAction.RotateSelected
                        Case ToolAction.ScaleSelected
                    End Select
                ElseIf Button = 2 Then
                    BackCamera.Pos.X -= Offset.X * 2 / BackCamera.Zoom
                    BackCamera.Pos.Y += Offset.Y * 2 / BackCamera.Zoom
                End If
            Case CompIndex.LowerRight
                If Button = 2 Then
                    ' The rate is 0.005 per pixel, so a 100-pixel drag turns by 0.5, and vertical
                    ' motion is inverted.
                    PerspectiveCamera.Longitude += Offset.X * 0.005
                    PerspectiveCamera.Lattitude += Offset.Y * -0.005
                End If
        End Select

        ' Any drag with a world loaded requests a redraw, even for tools that do nothing.
        NeedToRedraw = True
    End Sub
    Friend Sub Components_TimeEvents()
        If GlobalData.World Is Nothing Then Exit Sub

        ' The cursor raycast runs before the camera moves on this tick, so it uses the camera as
        ' it was during the last mouse movement.
        Update3DCursor()

        Select Case ActiveComponent
            Case CompIndex.UpperLeft

            Case CompIndex.UpperRight

            Case CompIndex.LowerLeft

            Case CompIndex.LowerRight
                frmMain.DGE.Camera_Get4x4System_OutM4(PerspectiveCamera.CameraRef)
                Dim CameraM As Math.Matrix4 = EngineShell.GetMatrix4FromMatrixBuffer()
                EngineShell.RE()

                ' Each axis is one group of keys minus the opposing group. Up and W add together,
                ' so holding both moves twice as far as one key alone.
                Dim DirHorizontal As Single = Math.KeyDown_ZeroToOne(Keys.Right) - Math.KeyDown_ZeroToOne(Keys.Left)
                Dim DirVertical As Single = Math.KeyDown_ZeroToOne(Keys.Up) + Math.KeyDown_ZeroToOne(Keys.W) - (Math.KeyDown_ZeroToOne(Keys.Down) + Math.KeyDown_ZeroToOne(Keys.S))
                Dim DirSide As Single = Math.KeyDown_ZeroToOne(Keys.D) - Math.KeyDown_ZeroToOne(Keys.A)
                Dim DirUpDown As Single = Math.KeyDown_ZeroToOne(Keys.E) - Math.KeyDown_ZeroToOne(Keys.Q)

                If DirHorizontal <> 0 Or DirVertical <> 0 Or DirSide <> 0 Or DirUpDown <> 0 Then
                    NeedToRedraw = True
                    CursorNeedUpdate = True
                End If

                Dim FlySpeed As Single
                ' FlySpeed is the step per tick: 0.5 with either Shift key held, otherwise 0.05.
                If Math.KeyDown_Truth(Keys.LShiftKey) Or Math.KeyDown_Truth(Keys.RShiftKey) Then FlySpeed = 0.5 Else FlySpeed = 0.05

                ' Holding either Ctrl key blocks all flying, because ToolDown uses the same keys
                ' for additive selection. The redraw flag has already been set by this point.
                If Math.KeyDown_Truth(Keys.LControlKey) Or Math.KeyDown_Truth(Keys.RControlKey) Then Exit Select
                ' Left and Right turn the camera at 0.02 per tick instead of strafing. Movement
                ' follows the camera's own axes from the matrix read at the start of the tick, so
                ' forward includes pitch. For example, Shift+W moves 0.5 along the camera's Z axis
                ' per tick.
                PerspectiveCamera.Longitude += DirHorizontal * 0.02
                PerspectiveCamera.Pos = Math.AddVector3(PerspectiveCamera.Pos, Math.MulVector3(Math.Vector4ToVector3(CameraM.ZAxis), DirVertical * FlySpeed))
                PerspectiveCamera.Pos = Math.AddVector3(PerspectiveCamera.Pos, Math.MulVector3(Math.Vector4ToVector3(CameraM.XAxis), DirSide * FlySpeed))
                PerspectiveCamera.Pos = Math.AddVector3(PerspectiveCamera.Pos, Math.MulVector3(Math.Vector4ToVector3(CameraM.YAxis), DirUpDown * FlySpeed))

        End Select
    End Sub
    ''' <summary>
    ''' Only the perspective view acts on a press, and the flat views' cases are empty.
    ''' Place3DCursor only marks the cursor dirty, so HoverItem and Place still come from the last
    ''' Update3DCursor tick.
    ''' </summary>
    Private Sub ToolDown(ByVal Button As Short)
        If GlobalData.World Is Nothing Then Exit Sub

        Select Case ActiveComponent
            Case CompIndex.UpperLeft
                If Button = 1 Then
                    Select Case Tool
                        Case ToolAction.SelectionCursor

                        Case ToolAction.CreateItem

                    End Select
                End If
            Case CompIndex.UpperRight
                If Button = 1 Then
                    Select Case Tool
                        Case ToolAction.SelectionCursor

                        Case ToolAction.CreateItem

                    End Select
                End If
            Case CompIndex.LowerLeft
                If Button = 1 Then
                    Select Case Tool
                        Case ToolAction.SelectionCursor

                        Case ToolAction.CreateItem

                    End Select
                End If
            Case CompIndex.LowerRight
                If Button = 1 Then
                    Select Case Tool
                        Case ToolAction.SelectionCursor
                            ' With no modifier, clicking empty space clears the whole selection.
                            ' Ctrl adds to the selection, and Alt removes the hovered item.
                            Dim CtrlDepressed As Boolean = Math.KeyDown_Truth(Keys.LControlKey) Or Math.KeyDown_Truth(Keys.RControlKey)
                            ' In Windows Forms, Keys.Menu is the Alt key.
                            Dim AltDepressed As Boolean = Math.KeyDown_Truth(Keys.Menu)
                            If Not CtrlDepressed And Not AltDepressed Then GlobalData.World.SetSelection(False)

                            ' The range check keeps an index outside the current item list from
                            ' being read.
                            If HoverItem > -1 And HoverItem < GlobalData.World.Items.Count Then
                                If AltDepressed Then GlobalData.World.Items(HoverItem).SetSelected(False) Else GlobalData.World.Items(HoverItem).SetSelected(True)
                            End If

                        Case ToolAction.CreateItem
                            If Place.Exist Then
                                ' The new item uses the model chosen in frmMain.lstModels and the
                                ' cursor's last position and axes, and frmMain.ItemUpdate is then
                                ' called.
                                GlobalData.World.AddItem(frmMain.lstModels.SelectedIndex, False, True, Place.Pos, Place.AxisSystem)
                            Else
                                GlobalData.World.AddItem(frmMain.lstModels.SelectedIndex, False, True, Math.MakeVector3(0, 0, 0), EngineShell.MakeAxisSystem_Polar(0, 0))
                            End If
                            frmMain.ItemUpdate()
                    End Select
                End If
        End Select

        NeedToRedraw = True
    End Sub

    ''' <summary>
    ''' This runs only when Place3DCursor or keyboard flying has marked the cursor dirty. A hit is
    ''' possible only in the perspective view with the selection or create tool. Any other case
    ''' hides the cursor instance, clears the hover and sets Place.Exist to False.
    ''' </summary>
    Private Sub Update3DCursor()
        If Not CursorNeedUpdate Then Exit Sub

        Dim HitPoint As ImpactPoint
        Dim HitFound As Boolean
        If ActiveComponent = CompIndex.LowerRight And GlobalData.World IsNot Nothing Then
            Select Case Tool
                Case ToolAction.SelectionCursor, ToolAction.CreateItem
                    ' Window coordinates become view-local by subtracting the active component's
                    ' top-left corner, which here is the perspective view.
                    Dim Line As Math.Line3 = GetLineFromMousePosition(PerspectiveCamera.CameraRef, LayoutManager.Rect_GetWidth(LowerRightSurface.Location), LayoutManager.Rect_GetHeight(LowerRightSurface.Location), CursorX - Components(ActiveComponent).Location.Left, CursorY - Components(ActiveComponent).Location.Top, NearClip, FarClip)
                    HitFound = GlobalData.World.VisualLineIntersection(HitPoint, Line)
                Case Else : HitFound = False
            End Select
        Else
            HitFound = False
        End If

        If HitFound Then
            Place.Exist = True
            frmMain.DGE.Camera_Get4x4System_OutM4(PerspectiveCamera.CameraRef)
            Dim Matrix As Math.Matrix4 = EngineShell.GetMatrix4FromMatrixBuffer()
            EngineShell.RE()
            ' The camera's forward axis is flattened to the horizontal plane (Y set to 0) and
            ' normalised, which sets the placed item's heading.
            Dim Normal As Math.Vector3 = Math.NormalVector3(Math.MakeVector3(Matrix.ZAxis.X, 0, Matrix.ZAxis.Z))
            If frmMain.chRoundAngle.Checked Then Normal = Math.RoundDirection(Normal)
            ' With chUpFromNormal checked, up follows the hit surface's normal. Otherwise up is
            ' world Y, with the heading made orthogonal to it.
            If frmMain.chUpFromNormal.Checked Then Place.AxisSystem = EngineShell.MakeAxisSystem_DirectedUp(HitPoint.Normal, Normal) Else Place.AxisSystem = EngineShell.MakeAxisSystem_Orthogonalized(Normal, Math.MakeVector3(0, 1, 0))

            Dim ModelIndex As Integer = frmMain.lstModels.SelectedIndex
            ' AndAlso evaluates the Models lookup only after ModelIndex > -1 holds. Subtracting
            ' the model's bounding-box minimum Y along the placed up axis puts the model's lowest
            ' point on the hit. For example, Min = -1 with up (0, 1, 0) lifts the position by 1.
            If frmMain.chBottomPlace.Checked And Tool = ToolAction.CreateItem And ModelIndex > -1 AndAlso GlobalData.World.Models(ModelIndex).ModelRef > 0 Then
                frmMain.DGE.Model_GetBoundingBoxMinimum_OutV3(GlobalData.World.Models(ModelIndex).ModelRef)
                ' GetY1 reads the Y of the vector that the preceding Out call filled.
                Dim Min As Single = frmMain.DGE.GetY1()
                EngineShell.RE()
                Place.Pos = Math.SubVector3(HitPoint.HitPoint, Math.MulVector3(Place.AxisSystem.YAxis, Min))
            Else
                Place.Pos = HitPoint.HitPoint
            End If

            ' In create mode the cursor instance shows the model about to be placed, and otherwise
            ' it shows the generic cursor model.
            If ModelIndex > -1 And Tool = ToolAction.CreateItem Then
                frmMain.DGE.Instance_ReplaceModel(frmMain.Instance_Cursor, GlobalData.World.Models(ModelIndex).ModelRef)
                EngineShell.RE()
            Else
                frmMain.DGE.Instance_ReplaceModel(frmMain.Instance_Cursor, frmMain.Model_Cursor)
                EngineShell.RE()
            End If
            frmMain.DGE.Instance_SetPosition(frmMain.Instance_Cursor, Place.Pos.X, Place.Pos.Y, Place.Pos.Z)
            EngineShell.RE()
            EngineShell.SetInstanceAxisSystem(frmMain.Instance_Cursor, Place.AxisSystem)
            EngineShell.SetVisibility(frmMain.Instance_Cursor, ActiveComponent = CompIndex.LowerRight)
            ' Hover follows the item under the ray, and SetHoverItem refuses locked items.
            SetHoverItem(HitPoint.ItemIndex)
        Else
            EngineShell.SetVisibility(frmMain.Instance_Cursor, False)
            SetHoverItem(-1)
            Place.Exist = False
        End If

        NeedToRedraw = True
        ' The dirty flag is cleared last, once the cursor state is complete for this mouse
        ' position.
        CursorNeedUpdate = False
    End Sub

End Module
