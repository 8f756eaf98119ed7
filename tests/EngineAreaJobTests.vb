''' <summary>
''' The jobs of the engine area, each through the program's own code: mouse input through the
''' wrapper's mouse events as the control raises them, keys through the tests' display.
''' </summary>
Public Class EngineAreaJobTests
    ''' <summary>
    ''' Integer midpoint of a component's rectangle: Left 0 and Right 401 give X = 200.
    ''' </summary>
    Private Shared Function Centre(ByVal View As Comp_Abstract) As Point
        Return New Point((View.Location.Left + View.Location.Right) \ 2, (View.Location.Top + View.Location.Bottom) \ 2)
    End Function

    ''' <summary>
    ''' A world with the model Crate and the perspective view active, its camera at the origin.
    ''' </summary>
    Private Shared Sub OpenWorldInPerspective()
        NewWorld("Crate")
        Run(Sub()
                World.AddModel("Crate")
                Main.LargeUpdate()
                Main.ResetCamerasToolStripMenuItem.PerformClick()
                Dim P As Point = Centre(LowerRightSurface)
                ' The move puts the wrapper's mouse over the perspective view, so that view is the
                ' active one.
                Mouse("MouseMove", 0, P.X, P.Y)
            End Sub)
    End Sub

    <Fact>
    Public Sub CreatingItemsAtTheCursorOrAtTheOrigin()
        OpenWorldInPerspective()
        Dim P As Point
        Run(Sub()
                P = Centre(LowerRightSurface)
                ' The toolbar buttons sit 32 pixels apart on the row at Y = 16. X = 16, 48, 80 and
                ' 112 pick the selection cursor, item creation, moving and rotating.
                Click(1, 48, 16)
                Assert.Equal(ToolAction.CreateItem, Tool)
                Main.lstModels.SelectedIndex = -1
            End Sub)
        ' With no model chosen in the list, a click in the view shows only this message.
        Assert.Equal({"Select a model from the list for your new item."}, Messages(Sub() Click(1, P.X, P.Y)))
        Run(Sub()
                Main.lstModels.SelectedIndex = 0
                ' A move one pixel off makes the render loop place the 3D cursor anew, and
                ' WaitForCursor holds the click until it has done so.
                Mouse("MouseMove", 0, P.X + 1, P.Y)
            End Sub)
        WaitForCursor()
        Run(Sub() Click(1, P.X + 1, P.Y))
        Run(Sub()
                ' With the camera at the origin, the first item goes to the origin. The camera is
                ' then put 5 units back along -Z, and WaitForRedraw lets it be placed before the
                ' next hover.
                Assert.Equal(Math.MakeVector3(0, 0, 0), World.Items.Single().Position)
                PerspectiveCamera.Pos = Math.MakeVector3(0, 0, -5)
            End Sub)
        WaitForRedraw()
        Run(Sub() Mouse("MouseMove", 0, P.X, P.Y))
        WaitForCursor()
        Run(Sub()
                Click(1, P.X, P.Y)
                Assert.Equal(2, Main.lstItems.Items.Count)
                Dim Placed As WorldClass.Item = World.Items(1)
                ' This time the cursor sits at Z = -1, in front of the first item, and the new
                ' item's Y axis points back at the camera along -Z.
                Assert.Equal(-1.0!, Placed.Position.Z, 4)
                Assert.Equal(-1.0!, Placed.YAxis.Z, 4)
            End Sub)
    End Sub

    ''' <summary>
    ''' The pixel of the perspective view through which its camera, at (0, 0, -5) and looking
    ''' along +Z, sees the point (X, 0, 0).
    ''' </summary>
    Private Shared Function PixelOf(ByVal X As Single) As Point
        Dim View As Rect = LowerRightSurface.Location
        ' At 5 units the half width seen is 5 times the width-to-height ratio, so X is scaled to
        ' the range -1 to 1. In a 400 by 200 view, X = 2 gives 0.2, which is pixel Left + 240.
        Dim Across As Single = X / 5 / (LayoutManager.Rect_GetWidth(View) / LayoutManager.Rect_GetHeight(View))
        Return New Point(View.Left + CInt((Across + 1) / 2 * LayoutManager.Rect_GetWidth(View)), Centre(LowerRightSurface).Y)
    End Function

    Private Shared Sub HoverAt(ByVal X As Single)
        Run(Sub() Mouse("MouseMove", 0, PixelOf(X).X, PixelOf(X).Y))
        WaitForCursor()
    End Sub

    <Fact>
    Public Sub ChoosingAToolFromTheToolbar()
        OpenWorldInPerspective()
        Run(Sub()
                Click(1, 80, 16)
                Assert.Equal(ToolAction.MoveSelected, Tool)
                Click(1, 112, 16)
                Assert.Equal(ToolAction.RotateSelected, Tool)
                Click(1, 16, 16)
                Assert.Equal(ToolAction.SelectionCursor, Tool)
            End Sub)
    End Sub

    <Fact>
    Public Sub HoveringAndSelectingInThePerspectiveView()
        OpenWorldInPerspective()
        Run(Sub()
                Click(1, 16, 16)
                World.AddItem(0, False, False, Math.MakeVector3(0, 0, 0), EngineShell.MakeAxisSystem_Polar(0, 0))
                World.AddItem(0, False, False, Math.MakeVector3(2, 0, 0), EngineShell.MakeAxisSystem_Polar(0, 0))
                ' The item made with the first flag True is never hovered: HoverAt(-2) further
                ' down leaves HoverItem at -1 and gives it no highlight.
                World.AddItem(0, True, False, Math.MakeVector3(-2, 0, 0), EngineShell.MakeAxisSystem_Polar(0, 0))
                PerspectiveCamera.Pos = Math.MakeVector3(0, 0, -5)
            End Sub)
        WaitForRedraw()
        HoverAt(0)
        Run(Sub()
                Assert.Equal(0, HoverItem)
                Assert.True(World.Items(0).GetHighLighted())
                Click(1, PixelOf(0).X, PixelOf(0).Y)
                Assert.Equal({True, False, False}, World.Items.Select(Function(I) I.GetSelected()))
            End Sub)
        HoverAt(2)
        ' Holding Control adds the clicked item to the selection; holding Alt further down removes
        ' it.
        WhileHeld({"Control_L"}, Sub() Run(Sub() Click(1, PixelOf(2).X, PixelOf(2).Y)))
        Run(Sub() Assert.Equal({True, True, False}, World.Items.Select(Function(I) I.GetSelected())))
        HoverAt(0)
        WhileHeld({"Alt_L"}, Sub() Run(Sub() Click(1, PixelOf(0).X, PixelOf(0).Y)))
        Run(Sub() Assert.Equal({False, True, False}, World.Items.Select(Function(I) I.GetSelected())))
        HoverAt(-2)
        Run(Sub()
                Assert.Equal(-1, HoverItem)
                Assert.False(World.Items(2).GetHighLighted())
                ' At 150 pixels above the centre row nothing is hit, and a click there clears the
                ' whole selection.
                Click(1, PixelOf(-2).X, PixelOf(-2).Y - 150)
                Assert.All(World.Items, Sub(I) Assert.False(I.GetSelected()))
            End Sub)
    End Sub

    <Fact>
    Public Sub MovingSelectedItemsByDraggingInA2DView()
        OpenWorldInPerspective()
        Run(Sub()
                Click(1, 80, 16)
                World.AddItem(0, False, True, Math.MakeVector3(0, 0, 0), EngineShell.MakeAxisSystem_Polar(0, 0))
                World.AddItem(0, False, False, Math.MakeVector3(1, 0, 0), EngineShell.MakeAxisSystem_Polar(0, 0))
                Dim P As Point = Centre(UpperLeftSurface)
                Mouse("MouseMove", 0, P.X, P.Y)
                Mouse("MouseDown", 1, P.X, P.Y)
                Mouse("MouseMove", 1, P.X + 10, P.Y + 20)
                Mouse("MouseUp", 1, P.X + 10, P.Y + 20)
                ' The 10 by 20 pixel drag in the top view at zoom 64 moves only the selected item,
                ' by 0.3125 along X and -0.625 along Z, so screen down is -Z there.
                Assert.Equal(Math.MakeVector3(10 * 2 / 64.0!, 0, -20 * 2 / 64.0!), World.Items(0).Position)
                Assert.Equal(Math.MakeVector3(1, 0, 0), World.Items(1).Position)
            End Sub)
    End Sub

    <Fact>
    Public Sub PanningAndZoomingA2DView()
        OpenWorldInPerspective()
        Dim P As Point
        Run(Sub() P = Main.DGE.PointToScreen(Centre(UpperLeftSurface)))
        ' xdotool sends real pointer events at screen coordinates, so the point is first converted
        ' with PointToScreen. A 10-pixel right-button drag pans the top camera 0.3125 the opposite
        ' way.
        Process.Start("xdotool", "mousemove " & P.X & " " & P.Y & " mousedown 3 mousemove " & P.X + 10 & " " & P.Y & " mouseup 3").WaitForExit()
        Assert.True(WaitFor(Function() TopCamera.Pos.X = -10 * 2 / 64.0!))
        Process.Start("xdotool", "click 4").WaitForExit()
        ' One wheel-up step doubles the zoom from 64 to 128, and two wheel-down steps halve it
        ' twice, to 32.
        Assert.True(WaitFor(Function() TopCamera.Zoom = 128))
        Process.Start("xdotool", "click 5 click 5").WaitForExit()
        Assert.True(WaitFor(Function() TopCamera.Zoom = 32))
    End Sub

    <Fact>
    Public Sub TurningThePerspectiveCameraByRightDragging()
        OpenWorldInPerspective()
        Run(Sub()
                Dim P As Point = Centre(LowerRightSurface)
                Mouse("MouseDown", 2, P.X, P.Y)
                Mouse("MouseMove", 2, P.X + 200, P.Y - 100)
                Assert.Equal(1.0!, PerspectiveCamera.Longitude, 4)
                ' 200 pixels across give a longitude of 1 and 100 pixels up give a latitude of
                ' 0.5, which is 0.005 per pixel in each direction.
                Assert.Equal(0.5!, PerspectiveCamera.Lattitude, 4)
            End Sub)
    End Sub

    <Fact>
    Public Sub FlyingTheCameraWithHeldKeys()
        OpenWorldInPerspective()
        Dim P As Point
        Run(Sub()
                Click(1, 16, 16)
                P = Main.DGE.PointToScreen(Centre(LowerRightSurface))
            End Sub)
        ' A real click in the view comes before the held keys. Holding "s" then moves the camera
        ' back along -Z.
        Process.Start("xdotool", "mousemove " & P.X & " " & P.Y & " click 1").WaitForExit()
        WhileHeld({"s"}, Sub() Assert.True(WaitFor(Function() PerspectiveCamera.Pos.Z < -0.2)))
        Dim Held As Single
        WhileHeld({"Control_L", "Up"}, Sub()
                                           Run(Sub() Held = PerspectiveCamera.Pos.Z)
                                           Threading.Thread.Sleep(300)
                                           ' With Control also held, Up does not move the camera:
                                           ' its Z is unchanged after 300 ms.
                                           Run(Sub() Assert.Equal(Held, PerspectiveCamera.Pos.Z))
                                       End Sub)
    End Sub
End Class
