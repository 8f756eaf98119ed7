''' <summary>
''' The jobs of the menus and lists, each through frmMain as the program joins them. A job that
''' starts in a file dialog goes on from the point after the dialog.
''' </summary>
Public Class MenuJobTests
    Private Shared Function Vector(ByVal X As Single, ByVal Y As Single, ByVal Z As Single) As Math.Vector3
        Return Math.MakeVector3(X, Y, Z)
    End Function

    ''' <summary>
    ''' Items of the given models at X = 0, 1, 2 ...
    ''' </summary>
    Private Shared Sub AddItems(ByVal ParamArray ModelIndexes() As Integer)
        For I As Integer = 0 To ModelIndexes.Length - 1
            World.AddItem(ModelIndexes(I), False, False, Vector(I, 0, 0), EngineShell.MakeAxisSystem_Polar(0, 0))
        Next
        Main.ItemUpdate()
    End Sub

    <Fact>
    Public Sub NewSavesAnEmptyWorldAtOnceAndShowsItsPath()
        Dim FileName As String = NewWorld("Crate")
        Run(Sub()
                ' NewWorld has already saved, so the file exists before any Save from the menu.
                Assert.True(IO.File.Exists(FileName))
                ' The world starts with no models even though Crate.dmf lies in its folder, and
                ' the form's title ends with the new path.
                Assert.Empty(World.Models)
                Assert.EndsWith(" - " & FileName, Main.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LoadListsModelsAndItemsAndCountsMissingModels()
        Dim FileName As String = NewWorld("Crate", "Barrel")
        Run(Sub()
                World.AddModel("Crate")
                World.AddModel("Barrel")
                AddItems(0, 1, 1)
                World.Items(0).Tags.Add(New WorldClass.Tag("Name", "Κύβος"))
                World.Save()
            End Sub)
        ' With Barrel.dmf gone, the reload finds the world's second model missing.
        IO.File.Delete(IO.Path.Combine(IO.Path.GetDirectoryName(FileName), "Barrel.dmf"))
        Run(Sub()
                ' What File > Load does once its dialog is answered.
                World.UnloadEngineContent()
                World = New WorldClass(FileName, True)
                SetWorldFileName(FileName)
                Main.LargeUpdate()
                Assert.Equal({"Crate", "Barrel"}, Main.lstModels.Items.Cast(Of Object).Select(Function(M) M.ToString()))
                ' Both models are still listed by name, and each item is listed under its model's
                ' name.
                Assert.Equal({"Crate", "Barrel", "Barrel"}, Main.lstItems.Items.Cast(Of String))
                Assert.Equal(Model_NotFound, World.Models(1).ModelRef)
                ' The Greek tag value comes back intact, so non-ASCII text survives the save and
                ' load.
                Assert.Equal("Κύβος", World.Items(0).Tags.Single().Value)
                ' The missing model also appears in the model loader's list of missing models.
                Assert.Equal({"Barrel"}, Global.WorldEditor.My.Forms.frmLoadModels.lstMissingModels.Items.Cast(Of Object).Select(Function(M) M.ToString()))
            End Sub)

        Dim NotAWorld As String = IO.Path.Combine(IO.Path.GetDirectoryName(FileName), "Crate.dmf")
        IO.File.WriteAllText(NotAWorld, "/")
        ' A file holding only "/" gives at least this message; the check allows other messages
        ' alongside it.
        Assert.Contains("Loading failed.", Messages(Sub() World = New WorldClass(NotAWorld, True)))
        ' Cut short inside the first table's name.
        IO.File.WriteAllBytes(NotAWorld, IO.File.ReadAllBytes(FileName).Take(40).ToArray())
        Assert.Equal({"Loading failed."}, Messages(Sub() World = New WorldClass(NotAWorld, True)))
        ' The real world file still loads, with all three items.
        Run(Sub() Assert.Equal(3, New WorldClass(FileName, True).Items.Count))
    End Sub

    <Fact>
    Public Sub SaveWritesTheWorldAndSaveAsMovesLaterSaves()
        Dim FileName As String = NewWorld("Crate")
        Dim Other As String = IO.Path.Combine(IO.Path.GetDirectoryName(FileName), "Other.world")
        Run(Sub()
                World.AddModel("Crate")
                AddItems(0)
                ' Save writes one item to FileName. After the path is switched to Other, the next
                ' Save goes there, so FileName keeps one item and Other gets two.
                Main.SaveToolStripMenuItem.PerformClick()
                ' What File > Save As does once its dialog is answered.
                SetWorldFileName(Other)
                World.Save()
                AddItems(0)
                Main.SaveToolStripMenuItem.PerformClick()
                Assert.Equal(1, New WorldClass(FileName, True).Items.Count)
                Assert.Equal(2, New WorldClass(Other, True).Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReloadResourcesReadsTheModelsAgainFromTheirFiles()
        Dim FileName As String = NewWorld()
        Run(Sub()
                World.AddModel("Crate")
                AddItems(0)
                ' The model has no file yet, so it is marked Model_NotFound.
                Assert.Equal(Model_NotFound, World.Models(0).ModelRef)
            End Sub)
        IO.File.WriteAllText(IO.Path.Combine(IO.Path.GetDirectoryName(FileName), "Crate.dmf"), "")
        Run(Sub()
                Main.ReloadResourcesToolStripMenuItem.PerformClick()
                ' Once the blank file exists, Reload Resources loads the model, fills its geometry
                ' buffer with 12 entries and gives the existing item an instance.
                Assert.True(World.Models(0).ModelRef > 0 AndAlso World.Models(0).ModelRef <> Model_NotFound)
                Assert.Equal(12, World.Models(0).GeometryBuffer.Count)
                Assert.True(World.Items(0).InstanceRef > 0)
            End Sub)
    End Sub

    <Fact>
    Public Sub LoadModelsListsUnusedFilesLoadsThemAndReplacesMissingModels()
        Dim FileName As String = NewWorld("Crate", "Barrel")
        Dim Window As frmLoadModels = Nothing
        Run(Sub()
                World.AddModel("Gone")
                AddItems(0, 0)
                Main.LoadModelFromFileToolStripMenuItem.PerformClick()
                Window = Global.WorldEditor.My.Forms.frmLoadModels
                ' The loader lists both .dmf files, since neither is one of the world's models;
                ' only "Gone" is.
                Assert.Equal({"Barrel", "Crate"}, Window.lstFiles.Items.Cast(Of String).OrderBy(Function(N) N))
            End Sub)
        ' Pressing either button with nothing chosen shows that button's own message, in this
        ' order.
        Assert.Equal({"Select an unused model to load.", "Select a missing model to replace."},
                     Messages(Sub()
                                  Window.cmdLoadModel.PerformClick()
                                  Window.cmdReplaceMissing.PerformClick()
                              End Sub))
        Run(Sub()
                Window.lstFiles.SelectedItem = "Crate"
                Window.cmdLoadModel.PerformClick()
                ' A loaded file leaves the list of unused files and joins the world's models,
                ' which now number two.
                Assert.Equal({"Barrel"}, Window.lstFiles.Items.Cast(Of String))
                Assert.Equal(2, Main.lstModels.Items.Count)
                Window.lstMissingModels.SelectedIndex = 0
            End Sub)
        ' Choosing a missing model without a replacement still gives one message.
        Assert.Equal(1, Messages(Sub() Window.cmdReplaceMissing.PerformClick()).Count)
        Run(Sub()
                Window.lstExistingModels.SelectedIndex = 0
                Window.cmdReplaceMissing.PerformClick()
                Assert.Equal({"Crate"}, World.Models.Select(Function(M) M.FileName))
                ' Replacing "Gone" with Crate drops "Gone" from the models, so Crate moves to
                ' index 0 and both items now point there.
                Assert.All(World.Items, Sub(Item) Assert.Equal(0, Item.ModelIndex))
                Assert.Equal({"Crate", "Crate"}, Main.lstItems.Items.Cast(Of String))
                Window.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub RemoveUnusedModelsKeepsTheItemsOnTheirModels()
        NewWorld("A", "B", "C")
        Run(Sub()
                World.AddModel("A")
                World.AddModel("B")
                World.AddModel("C")
                AddItems(2, 0)
                Main.RemoveUnusedModelsToolStripMenuItem.PerformClick()
                ' Only B, which has no items, is removed. C moves to index 1 and the item on it
                ' follows, so the list still reads C then A.
                Assert.Equal({"A", "C"}, World.Models.Select(Function(M) M.FileName))
                Assert.Equal({"C", "A"}, Main.lstItems.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Public Sub SelectingFromTheListAndTheSelectMenu()
        NewWorld("Crate")
        Run(Sub()
                World.AddModel("Crate")
                AddItems(0, 0, 0)
                Main.SelectAllToolStripMenuItem.PerformClick()
                Main.lstItems.SelectedIndex = 1
                ' Choosing a row in the list replaces the selection made by Select All with that
                ' one item.
                Assert.Equal({False, True, False}, World.Items.Select(Function(I) I.GetSelected()))
                Main.SelectAllToolStripMenuItem.PerformClick()
                Assert.All(World.Items, Sub(I) Assert.True(I.GetSelected()))
                Main.SelectNoneToolStripMenuItem.PerformClick()
                Assert.All(World.Items, Sub(I) Assert.False(I.GetSelected()))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteSelectedRemovesTheItemsFromTheWorldAndTheList()
        NewWorld("Crate")
        Run(Sub()
                World.AddModel("Crate")
                AddItems(0, 0, 0)
                World.Items(0).SetSelected(True)
                World.Items(2).SetSelected(True)
                Main.DeleteSelectedToolStripMenuItem.PerformClick()
                ' Items 0 and 2 are deleted, so the one left is the item at X = 1.
                Assert.Equal(1.0!, World.Items.Single().Position.X)
                Assert.Equal(1, Main.lstItems.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub SetDirectionTurnsTheSelectedItemsAndSaveKeepsIt()
        Dim FileName As String = NewWorld("Crate")
        Run(Sub()
                World.AddModel("Crate")
                AddItems(0, 0)
                World.Items(1).SetSelected(True)
                Main.FaceDir3.PerformClick()
                Main.SaveToolStripMenuItem.PerformClick()
                Dim Turned As WorldClass.Item = New WorldClass(FileName, True).Items(1)
                Assert.Equal(-1.0!, Turned.XAxis.Z, 4)
                ' FaceDir3 turns the selected item a quarter turn: its X axis goes to -Z and its Z
                ' axis to +X, the same axes as MakeAxisSystem_Polar with a quarter-turn longitude.
                ' The saved file keeps them, and the unselected item stays unturned.
                Assert.Equal(1.0!, Turned.ZAxis.X, 4)
                Assert.Equal(1.0!, World.Items(0).XAxis.X)
            End Sub)
    End Sub

    <Fact>
    Public Sub LockSelectedLocksAndDeselectsAndUnlockEverythingUnlocks()
        Dim FileName As String = NewWorld("Crate")
        Run(Sub()
                World.AddModel("Crate")
                AddItems(0, 0)
                World.Items(0).SetSelected(True)
                Main.LockSelectedToolStripMenuItem.PerformClick()
                Assert.True(World.Items(0).Locked)
                ' Locking also deselects the item, and the lock is kept in the saved file.
                Assert.False(World.Items(0).GetSelected())
                Assert.False(World.Items(1).Locked)
                Main.SaveToolStripMenuItem.PerformClick()
                Assert.True(New WorldClass(FileName, True).Items(0).Locked)
                Main.UnlockEverythingToolStripMenuItem.PerformClick()
                Assert.False(World.Items(0).Locked)
            End Sub)
    End Sub

    <Fact>
    Public Sub LayoutShowsThePerspectiveViewAloneOrFourViews()
        Run(Sub()
                Main.PerspectiveOnlyToolStripMenuItem.PerformClick()
                Assert.True(Main.PerspectiveOnlyToolStripMenuItem.Checked)
                Assert.False(Main.QuadToolStripMenuItem.Checked)
                Assert.False(UpperLeftSurface.Visible)
                ' Shown alone, the perspective view fills the control below the toolbar.
                Assert.Equal(LayoutManager.MakeRect(0, CInt(Toolbar_Height), Main.DGE.Width, Main.DGE.Height), LowerRightSurface.Location)
                ' Choosing the perspective-only layout a second time keeps it checked instead of
                ' toggling it off.
                Main.PerspectiveOnlyToolStripMenuItem.PerformClick()
                Assert.True(Main.PerspectiveOnlyToolStripMenuItem.Checked)
                Main.QuadToolStripMenuItem.PerformClick()
                Assert.False(Main.PerspectiveOnlyToolStripMenuItem.Checked)
                Assert.True(UpperLeftSurface.Visible)
                Assert.Equal(Main.DGE.Width - 2, LowerRightSurface.Location.Right)
                ' In quad mode the view is back in the right half, its right edge 2 pixels inside
                ' the control.
                Assert.True(LowerRightSurface.Location.Left > Main.DGE.Width \ 2)
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetCamerasPutsEveryCameraBack()
        Run(Sub()
                TopCamera.Pos = Vector(3, 0, 1)
                TopCamera.Zoom = 8
                BackCamera.Zoom = 512
                PerspectiveCamera.Pos = Vector(1, 2, 3)
                PerspectiveCamera.Longitude = 1
                Main.ResetCamerasToolStripMenuItem.PerformClick()
                Assert.Equal(Vector(0, 0, 0), TopCamera.Pos)
                Assert.Equal(64.0!, TopCamera.Zoom)
                Assert.Equal(64.0!, BackCamera.Zoom)
                Assert.Equal(Vector(0, 0, 0), PerspectiveCamera.Pos)
                ' Reset puts both 2D zooms back to 64, every position at the origin and the
                ' longitude at 0.
                Assert.Equal(0.0!, PerspectiveCamera.Longitude)
            End Sub)
    End Sub

    <Fact>
    Public Sub DirectSunAsCameraGivesTheSunTheCamerasDirection()
        NewWorld()
        Run(Sub()
                Main.ResetCamerasToolStripMenuItem.PerformClick()
                PerspectiveCamera.Longitude = CSng(System.Math.PI / 2)
            End Sub)
        ' The redraw lets the render loop place the camera at its new longitude before the menu
        ' reads its direction.
        WaitForRedraw()
        Run(Sub()
                Main.DirectSunAsCameraToolStripMenuItem.PerformClick()
                Assert.Equal(1.0!, LightSource_Sun_Dir.X, 4)
                ' A quarter-turn longitude points the camera along +X, so the sun's direction has
                ' X = 1 and no Z part.
                Assert.Equal(0.0!, LightSource_Sun_Dir.Z, 4)
            End Sub)
    End Sub
End Class
