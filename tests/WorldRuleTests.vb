''' <summary>
''' The rules of WorldClass that the jobs rest on: its model list and its line tests. Every model
''' that the engine stand-in loads is a unit cube centred on the origin.
''' </summary>
Public Class WorldRuleTests
    ''' <summary>
    ''' Shorthand so that each test point reads as its three coordinates.
    ''' </summary>
    Private Shared Function V(ByVal X As Single, ByVal Y As Single, ByVal Z As Single) As Math.Vector3
        Return Math.MakeVector3(X, Y, Z)
    End Function

    ''' <summary>
    ''' Builds a line from Start to Finish; a line test may move its end point to the hit.
    ''' </summary>
    Private Shared Function Line(ByVal Start As Math.Vector3, ByVal Finish As Math.Vector3) As Math.Line3
        Return Math.MakeLine3(Start, Finish)
    End Function

    ''' <summary>
    ''' A world of the model Crate with items at the given places.
    ''' </summary>
    Private Shared Sub WorldWithItemsAt(ByVal ParamArray Places() As Math.Vector3)
        NewWorld("Crate")
        Run(Sub()
                World.AddModel("Crate")
                For Each Place As Math.Vector3 In Places
                    ' Every item uses model 0, the Crate, with no turn, so each place holds a unit
                    ' cube reaching 0.5 each way.
                    World.AddItem(0, False, False, Place, EngineShell.MakeAxisSystem_Polar(0, 0))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub DeletingAModelRenumbersTheItemsAndUseIsCounted()
        NewWorld("A", "B", "C")
        Run(Sub()
                World.AddModel("A")
                World.AddModel("B")
                World.AddModel("C")
                ' Four items use the models A, B, C and C, which gives use counts of 1, 1 and 2.
                For Each ModelIndex As Integer In {0, 1, 2, 2}
                    World.AddItem(ModelIndex, False, False, V(0, 0, 0), EngineShell.MakeAxisSystem_Polar(0, 0))
                Next
                ' The item is added straight to Items with model index 7, past the end of the
                ' list, and it adds nothing to any use count.
                World.Items.Add(New WorldClass.Item(7, False, False, V(0, 0, 0), EngineShell.MakeAxisSystem_Polar(0, 0)))
                World.CountModelUse()
                Assert.Equal({1, 1, 2}, World.Models.Select(Function(M) M.UseCount))
                ' Deleting B removes its item and moves higher indices down one: [0, 1, 2, 2, 7]
                ' becomes [0, 1, 1, 6].
                World.DeleteModel(1)
                Assert.Equal({"A", "C"}, World.Models.Select(Function(M) M.FileName))
                Assert.Equal({0, 1, 1, 6}, World.Items.Select(Function(I) I.ModelIndex))
            End Sub)
    End Sub

    <Fact>
    Public Sub ALineHitsAnItemFromTheFrontOnly()
        WorldWithItemsAt(V(0, 0, 0))
        Run(Sub()
                Dim Hit As ImpactPoint
                ' The line crosses the cube's front face at z = -0.5, and the normal there points
                ' back toward the line's start.
                Assert.True(World.VisualLineIntersection(Hit, Line(V(0.1, 0.2, -3), V(0.1, 0.2, 3))))
                Assert.Equal(0, Hit.ItemIndex)
                Assert.Equal(-0.5!, Hit.HitPoint.Z, 5)
                Assert.Equal(0.1!, Hit.HitPoint.X, 5)
                Assert.Equal(V(0, 0, -1), Hit.Normal)
                ' A line that starts inside the cube and leaves through its back face is not a
                ' hit.
                Assert.False(World.VisualLineIntersection(Hit, Line(V(0.1, 0.2, 0), V(0.1, 0.2, 3))))
                ' A line that stops at the front face without crossing it is not a hit.
                Assert.False(World.VisualLineIntersection(Hit, Line(V(0.1, 0.2, -3), V(0.1, 0.2, -0.5))))
            End Sub)
    End Sub

    <Fact>
    Public Sub ALineHitsTheNearestOfTwoItems()
        ' Item 0 is centred at z = 3 and item 1 at the origin.
        WorldWithItemsAt(V(0, 0, 3), V(0, 0, 0))
        Run(Sub()
                Dim Hit As ImpactPoint
                Assert.True(World.VisualLineIntersection(Hit, Line(V(0.1, 0.1, -5), V(0.1, 0.1, 10))))
                Assert.Equal(1, Hit.ItemIndex)
                Assert.Equal(-0.5!, Hit.HitPoint.Z, 5)
                ' Run backwards, the line meets item 0's face at 3 + 0.5 first.
                Assert.True(World.VisualLineIntersection(Hit, Line(V(0.1, 0.1, 10), V(0.1, 0.1, -5))))
                Assert.Equal(0, Hit.ItemIndex)
                Assert.Equal(3.5!, Hit.HitPoint.Z, 5)
            End Sub)
    End Sub

    <Fact>
    Public Sub ALineMeetsATurnedItemInItsOwnAxes()
        WorldWithItemsAt()
        Run(Sub()
                Dim Hit As ImpactPoint
                Dim TheLine As Math.Line3 = Line(V(0, 0.1, 0.1), V(10, 0.1, 0.1))
                ' The item is turned a quarter turn and centred at x = 5, so the line meets its
                ' face at 5 - 0.5.
                Assert.True(World.ItemLineIntersection(Hit, TheLine, V(5, 0, 0), EngineShell.MakeAxisSystem_Polar(CSng(System.Math.PI / 2), 0), 0))
                Assert.Equal(4.5!, Hit.HitPoint.X, 5)
                Assert.Equal(-1.0!, Hit.Normal.X, 5)
                Assert.Equal(4.5!, TheLine.EndPoint.X, 5)
                ' At y = 2 the line passes above the cube, whose top is at 0.5.
                Assert.False(World.ItemLineIntersection(Hit, Line(V(0, 2, 0), V(10, 2, 0)), V(5, 0, 0), EngineShell.MakeAxisSystem_Polar(0, 0), 0))
            End Sub)
    End Sub

    <Fact>
    Public Sub APointInsideATriangle()
        ' No items are needed here; the call only loads the world and its Crate model.
        WorldWithItemsAt()
        Run(Sub()
                Assert.True(World.PointInsideTriangle(V(1.5, 0, 1), 4, 1, 2))
                Assert.False(World.PointInsideTriangle(V(2.6, 0, 1), 4, 1, 2))
                Assert.False(World.PointInsideTriangle(V(0.4, 0, 1), 4, 1, 2))
                Assert.False(World.PointInsideTriangle(V(1, 0, -0.1), 4, 1, 2))
                Assert.False(World.PointInsideTriangle(V(1, 0, 3), 4, 1, 2))
                Assert.False(World.PointInsideTriangle(V(1, 0, 0), 4, 1, 0))
            End Sub)
    End Sub
End Class
