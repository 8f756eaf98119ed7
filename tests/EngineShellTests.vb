''' <summary>
''' Checks the axis-system builders against known matrices and the ray that GetLineFromMousePosition
''' casts through a pixel of the perspective view. It then checks that the engine wrapper refuses a
''' call before its control exists.
''' </summary>
Public Class EngineShellTests
    ''' <summary>
    ''' Compares all nine components in XAxis, YAxis, ZAxis order, each to five decimals.
    ''' </summary>
    Private Shared Sub AssertAxes(ByVal Expected As Single(), ByVal Actual As Math.Matrix3)
        Dim Values As Single() = {Actual.XAxis.X, Actual.XAxis.Y, Actual.XAxis.Z, Actual.YAxis.X, Actual.YAxis.Y, Actual.YAxis.Z, Actual.ZAxis.X, Actual.ZAxis.Y, Actual.ZAxis.Z}
        For I As Integer = 0 To 8
            Assert.Equal(Expected(I), Values(I), 5)
        Next
    End Sub

    <Fact>
    Public Sub AxisSystems()
        AssertAxes({1, 0, 0, 0, 1, 0, 0, 0, 1}, EngineShell.MakeAxisSystem_Orthogonalized(Math.MakeVector3(0, 0, 2), Math.MakeVector3(0, 1, 0.5)))
        ' A quarter-turn longitude swings the X axis to -Z and the Z axis to +X, leaving Y up.
        AssertAxes({0, 0, -1, 0, 1, 0, 1, 0, 0}, EngineShell.MakeAxisSystem_Polar(CSng(System.Math.PI / 2), 0))
        AssertAxes({1, 0, 0, 0, 0, -1, 0, 1, 0}, EngineShell.MakeAxisSystem_DirectedUp(Math.MakeVector3(0, 0, -1), Math.MakeVector3(0, 0, 1)))
        AssertAxes({1, 0, 0, 0, 1, 0, 0, 0, 1}, EngineShell.MakeAxisSystem_DirectedUp(Math.MakeVector3(0, 3, 0), Math.MakeVector3(0, 0, 1)))
    End Sub

    <Fact>
    Public Sub ALineThroughAPixelOfThePerspectiveView()
        NewWorld()
        Run(Sub()
                Main.ResetCamerasToolStripMenuItem.PerformClick()
            End Sub)
        WaitForRedraw()
        Run(Sub()
                Dim Centre As Math.Line3 = GetLineFromMousePosition(PerspectiveCamera.CameraRef, 200, 100, 100, 50, 0.1, 80)
                Assert.Equal(Math.MakeVector3(0, 0, 0.1), Centre.StartPoint)
                Assert.Equal(Math.MakeVector3(0, 0, 80), Centre.EndPoint)
                ' Pixel (0, 0) is the top-left corner of a 200 by 100 view. At depth 80 its ray
                ' ends 80 up and twice that, 160, to the left, which matches the 2:1 width to
                ' height.
                Dim Corner As Math.Line3 = GetLineFromMousePosition(PerspectiveCamera.CameraRef, 200, 100, 0, 0, 0.1, 80)
                Assert.Equal(-160.0!, Corner.EndPoint.X, 3)
                Assert.Equal(80.0!, Corner.EndPoint.Y, 3)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheWrapperRefusesCallsBeforeItsControlExists()
        Using Control As New AxQuareVik.AxMELROVEL()
            Assert.Throws(Of AxHost.InvalidActiveXStateException)(Function() Control.Engine_Initiate())
        End Using
    End Sub
End Class
