''' <summary>
''' Hosts the engine display and runs the world editor around it. Initialize runs only after
''' StartEngine succeeds: it creates three axis-aligned orthogonal cameras, a perspective camera,
''' the fallback and cursor models, and a shadow-casting sun. After that, a timer drives RenderWorld
''' each tick. RenderWorld places the cameras, moves the sun to the viewer and redraws through the
''' Components_ routines, which also receive the mouse, wheel and resize events. Menu handlers
''' create, load, save or edit the shared World, then rebuild the list boxes through LargeUpdate or
''' ItemUpdate or set NeedToRedraw so the next frame shows the change.
''' </summary>
Friend Class frmMain
    ''' <summary>
    ''' Model loaded from "Editor_Model_Cursor" in Initialize; kept so ReloadResources can point the
    ''' cursor instance back at it before the world's content is unloaded.
    ''' </summary>
    Friend Model_Cursor As Integer
    ''' <summary>
    ''' Engine instance of the cursor model, created once in Initialize and tinted with red and
    ''' green above 1 and blue at 0.5.
    ''' </summary>
    Friend Instance_Cursor As Integer

    ''' <summary>
    ''' The timer is enabled only at the end of frmMain_Load, after Initialize, so a tick never
    ''' renders with uncreated cameras or lights.
    ''' </summary>
    Private Sub tmrRender_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRender.Tick
        RenderWorld()
    End Sub

    ''' <summary>
    ''' Order matters: cameras are created before UpdateCameras, and Model_NotFound is loaded before
    ''' any world model so LargeUpdate can tell missing models by comparing against it.
    ''' Components_Init runs before UpdateLayout, which ends in Components_Resize.
    ''' </summary>
    Private Sub Initialize()
        RunRegressonTest()

        Shader_Init()
        Texture_Init()

        ' Each orthogonal camera looks along one world axis: Top looks down -Y with +Z up, Right
        ' looks along -X and Back along +Z, both with +Y up. Zoom 64 divides the view's pixel size
        ' in PlaceOrthogonalCamera.
        TopCamera.CameraRef = DGE.Camera_Create() : RE()
        DGE.Camera_SetOrthogonal(TopCamera.CameraRef, -1) : RE()
        TopCamera.Direction = MakeVector3(0.0!, -1.0!, 0.0!)
        TopCamera.Up = MakeVector3(0.0!, 0.0!, 1.0!)
        TopCamera.Zoom = 64.0!

        RightCamera.CameraRef = DGE.Camera_Create() : RE()
        DGE.Camera_SetOrthogonal(RightCamera.CameraRef, -1) : RE()
        RightCamera.Direction = MakeVector3(-1.0!, 0.0!, 0.0!)
        RightCamera.Up = MakeVector3(0.0!, 1.0!, 0.0!)
        RightCamera.Zoom = 64.0!

        BackCamera.CameraRef = DGE.Camera_Create() : RE()
        DGE.Camera_SetOrthogonal(BackCamera.CameraRef, -1) : RE()
        BackCamera.Direction = MakeVector3(0.0!, 0.0!, 1.0!)
        BackCamera.Up = MakeVector3(0.0!, 1.0!, 0.0!)
        BackCamera.Zoom = 64.0!

        ' The perspective camera gets no orthogonal setup; its direction is rebuilt from Longitude
        ' and Lattitude in every UpdateCameras call.
        PerspectiveCamera.CameraRef = DGE.Camera_Create() : RE()

        UpdateCameras()

        Components_Init()

        ' The model name is handed over through InsertStringToEngine and then read by
        ' Model_LoadFromFile_InSB. A reference of zero or less means the load failed, and End then
        ' stops the whole program because the editor cannot run without this fallback model.
        InsertStringToEngine("Editor_Model_NotFound")
        Model_NotFound = DGE.Model_LoadFromFile_InSB() : RE()
        If Model_NotFound <= 0 Then
            MsgBox("Can't find the default model.", MsgBoxStyle.Critical, "Error!")
            End
        End If
        Model_Cursor = LoadModel("Editor_Model_Cursor")
        Instance_Cursor = DGE.Instance_Create(Model_Cursor)
        RE()
        ' The colour above 1 on red and green and below 1 on blue tints the cursor so it differs
        ' from world instances.
        DGE.Instance_SetColor(Instance_Cursor, 2.0!, 2.0!, 0.5!, 1.0!) : RE()

        ' Surfaces get their rectangles here so the views have sizes before the first render tick.
        UpdateLayout()

        DGE.LightSource_SetDepthAtlasResolution(8192) : RE()
        DGE.LightSource_SetAmbientLight(0.3!, 0.3!, 0.3!) : RE()
        ' The sun starts at the origin, but RenderWorld moves it to the perspective camera every
        ' frame. Its direction (-0.2, -1, 0.5) points mostly downward until DirectSunAsCamera
        ' changes it.
        LightSource_Sun_Pos = MakeVector3(0.0!, 0.0!, 0.0!)
        LightSource_Sun_Dir = MakeVector3(-0.2!, -1.0!, 0.5!)
        LightSource_Sun = DGE.LightSource_Create_Sun_Shadowcasting_SingleLayer(LightSource_Sun_Pos.X, LightSource_Sun_Pos.Y, LightSource_Sun_Pos.Z, _
                                                                               LightSource_Sun_Dir.X, LightSource_Sun_Dir.Y, LightSource_Sun_Dir.Z, _
                                                                               0.0!, 1.0!, 0.0!, _
                                                                               -100.0!, 100.0!, _
                                                                               1.0!, 1.0!, 1.0!, _
                                                                               30.0!, 30.0!, _
                                                                               0.0!, _
                                                                               0, 1.0!, 0.2!) : RE()
        DGE.Enviroment_SetBackgroundColor(0.4!, 0.5!, 0.6!, 1!) : RE()
        ' NearClip and FarClip are kept in fields as well as sent to the engine because
        ' PlaceOrthogonalCamera uses FarClip to pull each orthogonal eye back by half of it, 40
        ' units with FarClip 80.
        NearClip = 0.1!
        FarClip = 80.0!
        DGE.Enviroment_SetNearClipPlane(NearClip) : RE()
        DGE.Enviroment_SetFarClipPlane(FarClip) : RE()
        DGE.Enviroment_SetMaxFogIntensity(1.0!) : RE()
        DGE.Enviroment_SetMediumHighDetailLimit(20.0!) : RE()
        DGE.Enviroment_SetLowMediumDetailLimit(40.0!) : RE()
    End Sub

    ''' <summary>
    ''' The eye sits half the far clip distance behind Pos along Direction and looks at the point
    ''' one unit ahead of Pos. For TopCamera at the origin with FarClip 80, the eye is (0, 40, 0)
    ''' and the target is (0, -1, 0), so content above and below Pos falls inside the clip range.
    ''' Nothing is written back through the ByRef parameters.
    ''' </summary>
    Private Sub PlaceOrthogonalCamera(ByRef Camera As FlatCamera, ByRef View As Comp_Surface)
        DGE.Camera_Place(Camera.CameraRef, _
                         CSng(Camera.Pos.X - Camera.Direction.X * FarClip * 0.5), _
                         CSng(Camera.Pos.Y - Camera.Direction.Y * FarClip * 0.5), _
                         CSng(Camera.Pos.Z - Camera.Direction.Z * FarClip * 0.5), _
                         CSng(Camera.Pos.X + Camera.Direction.X), _
                         CSng(Camera.Pos.Y + Camera.Direction.Y), _
                         CSng(Camera.Pos.Z + Camera.Direction.Z), _
                         Camera.Up.X, _
                         Camera.Up.Y, _
                         Camera.Up.Z) : RE()
        ' Half-extent is the view's pixel size divided by Zoom: a 400-pixel-wide surface at zoom
        ' 64 gives a half-width of 6.25 units, 12.5 units across. Larger Zoom shows less of the
        ' world.
        DGE.Camera_SetHalfWidth(Camera.CameraRef, Rect_GetWidth(View.Location) / Camera.Zoom)
        DGE.Camera_SetHalfHeight(Camera.CameraRef, Rect_GetHeight(View.Location) / Camera.Zoom)
    End Sub

    ''' <summary>
    ''' Rebuilds all four cameras from their stored state; RenderWorld calls it every frame, so
    ''' changes to Pos, Zoom or angles only need NeedToRedraw or the next tick.
    ''' </summary>
    Private Sub UpdateCameras()
        PlaceOrthogonalCamera(TopCamera, UpperLeftSurface)
        PlaceOrthogonalCamera(RightCamera, UpperRightSurface)
        PlaceOrthogonalCamera(BackCamera, LowerLeftSurface)
        ' Latitude is limited to about ±90 degrees, so the view direction stays off the world up
        ' vector (0, 1, 0) passed below, which a look-at placement cannot use as up when the two
        ' are parallel.
        PerspectiveCamera.Lattitude = Clamp(-1.57!, PerspectiveCamera.Lattitude, 1.57!)
        ' Direction from the two angles is a unit vector: Longitude 0 and Lattitude 0 give (0, 0,
        ' 1), Longitude π/2 gives (1, 0, 0), and Lattitude 1.57 points almost straight up.
        PlaceCameraUsingDirection(PerspectiveCamera.CameraRef, PerspectiveCamera.Pos, _
                                  MakeVector3(CSng(System.Math.Sin(PerspectiveCamera.Longitude) * System.Math.Cos(PerspectiveCamera.Lattitude)), _
                                              CSng(System.Math.Sin(PerspectiveCamera.Lattitude)), _
                                              CSng(System.Math.Cos(PerspectiveCamera.Longitude) * System.Math.Cos(PerspectiveCamera.Lattitude))), _
                                              MakeVector3(0, 1, 0))
    End Sub

    ''' <summary>
    ''' One frame: component time events run first, so the cameras are then placed from their
    ''' updated state. The detail levels and sun use the new perspective position, and
    ''' Components_Redraw draws last.
    ''' </summary>
    Private Sub RenderWorld()
        Components_TimeEvents()

        UpdateCameras()

        DGE.Enviroment_UpdateAutomaticDetailLevels(PerspectiveCamera.Pos.X, PerspectiveCamera.Pos.Y, PerspectiveCamera.Pos.Z) : RE()

        ' Only the sun's position follows the viewer; its direction stays whatever Initialize or
        ' DirectSunAsCamera last set.
        LightSource_Sun_Pos = PerspectiveCamera.Pos
        DGE.LightSource_SetPos(LightSource_Sun, LightSource_Sun_Pos.X, LightSource_Sun_Pos.Y, LightSource_Sun_Pos.Z) : RE()

        Components_Redraw()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When StartEngine fails, nothing is initialised and the timer stays off, so the form
        ' shows no rendering.
        If StartEngine() Then

            'Start engine display
            SetRelativeWorkingDirectory("..\..\Graphics")
            Initialize()
            tmrRender.Enabled = True
            DGE.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the model list, then the instance list through ItemUpdate. Each entry is a
    ''' NamedIndex carrying the position in World.Models, so a list row maps back to its model by
    ''' index, not by file name. Call it after any change to the model set.
    ''' </summary>
    Friend Sub LargeUpdate()
        lstModels.Items.Clear()
        If World IsNot Nothing Then
            'Update the list of model which is used in the current world
            Dim I As Integer
            For I = 0 To World.Models.Count - 1
                lstModels.Items.Add(New NamedIndex(World.Models(I).FileName, I))
            Next
            ' The missing and existing lists are only refreshed when frmLoadModels exists. A model
            ' counts as missing when its reference equals Model_NotFound, the fallback loaded in
            ' Initialize.
            If frmLoadModels IsNot Nothing Then
                'Update the list of existing and missing model files of frmLoadModels
                frmLoadModels.lstMissingModels.Items.Clear()
                frmLoadModels.lstExistingModels.Items.Clear()
                For I = 0 To World.Models.Count - 1
                    If World.Models(I).ModelRef = Model_NotFound Then
                        frmLoadModels.lstMissingModels.Items.Add(New NamedIndex(World.Models(I).FileName, I))
                    Else
                        frmLoadModels.lstExistingModels.Items.Add(New NamedIndex(World.Models(I).FileName, I))
                    End If
                Next
            End If
        End If
        ItemUpdate()
    End Sub

    ''' <summary>
    ''' Rows are added in World.Items order, so a list index equals the item index;
    ''' lstItems_SelectedIndexChanged relies on that. Each row shows the file name of the item's
    ''' model, so every ModelIndex must be a valid index into World.Models.
    ''' </summary>
    Friend Sub ItemUpdate()
        lstItems.Items.Clear()
        If World IsNot Nothing Then
            'Update the list of instances that are used in the current world
            Dim I As Integer
            For I = 0 To World.Items.Count - 1
                lstItems.Items.Add(World.Models(World.Items(I).ModelIndex).FileName)
            Next
        End If
        ' Set even with no world so the views are redrawn after a world is cleared.
        NeedToRedraw = True
    End Sub

    ''' <summary>
    ''' The path is chosen first; cancelling leaves the current world untouched. The old world's
    ''' engine content is unloaded before the reference is replaced.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Dim SaveFileDialog1 As New SaveFileDialog
        SaveFileDialog1.Title = "Save your new world file"
        SaveFileDialog1.Filter = "World files (*.world)|*.world"
        If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            If World IsNot Nothing Then
                World.UnloadEngineContent()
            End If
            ' The second argument is False here and True when loading; the new world is saved at
            ' once so its file exists on disk.
            World = New WorldClass(SaveFileDialog1.FileName, False)
            SetWorldFileName(SaveFileDialog1.FileName)
            World.Save()
            LargeUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Same replacement order as New, but the world is built from the chosen file and not saved.
    ''' </summary>
    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.Title = "Load an existing world file"
        OpenFileDialog1.Filter = "World files (*.world)|*.world"
        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            If World IsNot Nothing Then
                World.UnloadEngineContent()
            End If
            World = New WorldClass(OpenFileDialog1.FileName, True)
            SetWorldFileName(OpenFileDialog1.FileName)
            LargeUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Writes to the world's current file name; LargeUpdate then refreshes both lists and the
    ''' missing-model view.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If World Is Nothing Then
            MsgBox("There is no world to save.", vbOKOnly, "Error!")
        Else
            World.Save()
            LargeUpdate()
        End If
    End Sub

    ''' <summary>
    ''' The world is renamed before Save, so Save writes to the new path and later plain saves go
    ''' there too. Cancelling keeps the old name.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        If World Is Nothing Then
            MsgBox("There is no world to save.", vbOKOnly, "Error!")
            Return
        End If
        Dim SaveFileDialog1 As New SaveFileDialog 'Save world as
        SaveFileDialog1.Title = "Save your new world file"
        SaveFileDialog1.Filter = "World files (*.world)|*.world"
        If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            SetWorldFileName(SaveFileDialog1.FileName)
            World.Save()
            LargeUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the title bar in step with the world's file name; World must already be set.
    ''' </summary>
    Private Sub SetWorldFileName(ByVal FileName As String)
        World.SetFileName(FileName)
        Me.Text = "Sam Example's world editor - " & FileName
    End Sub

    ''' <summary>
    ''' Engine mouse events are passed on unchanged; the Components_ routines decide what each
    ''' click, move and release does.
    ''' </summary>
    Private Sub DGE_MouseDownEvent(ByVal sender As Object, ByVal e As AxQuareVik._DDFPGEEvents_MouseDownEvent) Handles DGE.MouseDownEvent
        Components_MouseDown(e)
    End Sub

    Private Sub DGE_MouseMoveEvent(ByVal sender As Object, ByVal e As AxQuareVik._DDFPGEEvents_MouseMoveEvent) Handles DGE.MouseMoveEvent
        Components_MouseMove(e)
    End Sub

    Private Sub DGE_MouseUpEvent(ByVal sender As Object, ByVal e As AxQuareVik._DDFPGEEvents_MouseUpEvent) Handles DGE.MouseUpEvent
        Components_MouseUp(e)
    End Sub

    ''' <summary>
    ''' The wheel is taken from the form rather than the engine control.
    ''' </summary>
    Private Sub frmMain_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        Components_Scroll(e)
    End Sub

    ''' <summary>
    ''' Handles both the form's and the engine control's Resize, so the layout follows a size change
    ''' of either.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize, DGE.Resize
        UpdateLayout()
    End Sub

    ''' <summary>
    ''' Rectangles are built as left, top, right, bottom. The toolbar spans the top, and the view
    ''' area is everything below it. In quad mode the four surfaces have a 2-pixel outer margin and
    ''' a 1-pixel gap on each side of the midlines. With an 800×600 control and Toolbar_Height 24,
    ''' the midlines are x 400 and y 312, upper-left is (2, 26, 399, 311) and lower-right is (401,
    ''' 313, 798, 598). In perspective-only mode the lower-right surface fills the whole view. With
    ''' neither item checked, the surfaces keep their old rectangles.
    ''' </summary>
    Private Sub UpdateLayout()
        Toolbar.Location = MakeRect(0, 0, DGE.Width, CInt(Toolbar_Height))
        Dim View As Rect
        View = MakeRect(0, CInt(Toolbar_Height), DGE.Width, DGE.Height)
        If QuadToolStripMenuItem.Checked Then
            UpperLeftSurface.Location = MakeRect(View.Left + 2, View.Top + 2, CInt((View.Left + View.Right) / 2 - 1), CInt((View.Top + View.Bottom) / 2 - 1))
            UpperLeftSurface.Visible = True
            UpperRightSurface.Location = MakeRect(CInt((View.Left + View.Right) / 2 + 1), View.Top + 2, View.Right - 2, CInt((View.Top + View.Bottom) / 2 - 1))
            UpperRightSurface.Visible = True
            LowerLeftSurface.Location = MakeRect(View.Left + 2, CInt((View.Top + View.Bottom) / 2 + 1), CInt((View.Left + View.Right) / 2 - 1), View.Bottom - 2)
            LowerLeftSurface.Visible = True
            LowerRightSurface.Location = MakeRect(CInt((View.Left + View.Right) / 2 + 1), CInt((View.Top + View.Bottom) / 2 + 1), View.Right - 2, View.Bottom - 2)
            LowerRightSurface.Visible = True
        ElseIf PerspectiveOnlyToolStripMenuItem.Checked Then
            UpperLeftSurface.Visible = False
            UpperRightSurface.Visible = False
            LowerLeftSurface.Visible = False
            LowerRightSurface.Location = View
            LowerRightSurface.Visible = True
        End If
        Components_Resize()
    End Sub

    ''' <summary>
    ''' The two layout items act as a pair: if the click left this item unchecked, it is checked
    ''' again, so one layout stays selected.
    ''' </summary>
    Private Sub PerspectiveOnlyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PerspectiveOnlyToolStripMenuItem.Click
        If PerspectiveOnlyToolStripMenuItem.Checked Then
            QuadToolStripMenuItem.Checked = False
        Else
            PerspectiveOnlyToolStripMenuItem.Checked = True
        End If
        UpdateLayout()
    End Sub

    Private Sub QuadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuadToolStripMenuItem.Click
        If QuadToolStripMenuItem.Checked Then
            PerspectiveOnlyToolStripMenuItem.Checked = False
        Else
            QuadToolStripMenuItem.Checked = True
        End If
        UpdateLayout()
    End Sub

    ''' <summary>
    ''' Exactly the item whose index equals lstItems.SelectedIndex is selected. A SelectedIndex of
    ''' -1 deselects every item.
    ''' </summary>
    Private Sub lstItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstItems.SelectedIndexChanged
        If World IsNot Nothing Then
            Dim I As Integer
            For I = 0 To World.Items.Count - 1
                World.Items(I).SetSelected(I = lstItems.SelectedIndex)
            Next
            NeedToRedraw = True
        End If
    End Sub

    ''' <summary>
    ''' Returns every camera to the origin with the zoom Initialize used. The perspective camera
    ''' faces +Z, since both angles at 0 give direction (0, 0, 1).
    ''' </summary>
    Private Sub ResetCamerasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetCamerasToolStripMenuItem.Click
        TopCamera.Pos = MakeVector3(0.0!, 0.0!, 0.0!)
        TopCamera.Zoom = 64.0!
        NeedToRedraw = True

        RightCamera.Pos = MakeVector3(0.0!, 0.0!, 0.0!)
        RightCamera.Zoom = 64.0!
        NeedToRedraw = True

        BackCamera.Pos = MakeVector3(0.0!, 0.0!, 0.0!)
        BackCamera.Zoom = 64.0!
        NeedToRedraw = True

        PerspectiveCamera.Pos = MakeVector3(0.0!, 0.0!, 0.0!)
        PerspectiveCamera.Longitude = 0.0!
        PerspectiveCamera.Lattitude = 0.0!
        NeedToRedraw = True
    End Sub

    Private Sub DeleteSelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSelectedToolStripMenuItem.Click
        'Delete all selected instances
        If World IsNot Nothing Then
            Dim I As Integer
            ' Walks backwards so deleting an item does not shift the indices still to be visited.
            ' ItemUpdate then rebuilds the list, whose indices changed.
            For I = World.Items.Count - 1 To 0 Step -1
                If World.Items(I).GetSelected Then
                    World.DeleteItem(I)
                End If
            Next
            ItemUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Locked items are also deselected, so a later edit of the selection leaves them alone.
    ''' </summary>
    Private Sub LockSelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LockSelectedToolStripMenuItem.Click
        'Lock all selected instances and deselect them
        If World IsNot Nothing Then
            Dim I As Integer
            For I = 0 To World.Items.Count - 1
                If World.Items(I).GetSelected Then
                    World.Items(I).Locked = True
                    World.Items(I).SetSelected(False)
                    NeedToRedraw = True
                End If
            Next
            NeedToRedraw = True
        End If
    End Sub

    ''' <summary>
    ''' Only the lock flag is cleared; selection and the lists are left as they are.
    ''' </summary>
    Private Sub UnlockEverythingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockEverythingToolStripMenuItem.Click
        'Unlock all instances
        If World IsNot Nothing Then
            Dim I As Integer
            For I = 0 To World.Items.Count - 1
                World.Items(I).Locked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' The eight FaceDir buttons give absolute headings in 45-degree steps from 0 to 315.
    ''' </summary>
    Private Sub FaceDir1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaceDir1.Click
        SetDirection(0.0)
    End Sub

    Private Sub FaceDir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaceDir2.Click
        SetDirection(45.0)
    End Sub

    Private Sub FaceDir3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaceDir3.Click
        SetDirection(90.0)
    End Sub

    Private Sub FaceDir4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaceDir4.Click
        SetDirection(135.0)
    End Sub

    Private Sub FaceDir5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaceDir5.Click
        SetDirection(180.0)
    End Sub

    Private Sub FaceDir6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaceDir6.Click
        SetDirection(225.0)
    End Sub

    Private Sub FaceDir7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaceDir7.Click
        SetDirection(270.0)
    End Sub

    Private Sub FaceDir8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaceDir8.Click
        SetDirection(315.0)
    End Sub

    ''' <summary>
    ''' Replaces the whole orientation of each selected item with a pure rotation about +Y, so any
    ''' tilt is lost because YAxis is reset to straight up. At 0 degrees the axes are the identity.
    ''' Update is called on each item so the new axes take effect.
    ''' </summary>
    Private Sub SetDirection(ByVal Degrees As Double)
        If World IsNot Nothing Then
            Dim Radians As Double
            ' For example, 90 degrees gives about 1.5708 radians, so XAxis becomes (0, 0, -1) and
            ' ZAxis becomes (1, 0, 0).
            Radians = Degrees * RadiansPerDegree
            Dim I As Integer
            For I = 0 To World.Items.Count - 1
                If World.Items(I).GetSelected Then
                    World.Items(I).XAxis = MakeVector3(CSng(System.Math.Cos(Radians)), 0.0!, CSng(-System.Math.Sin(Radians)))
                    World.Items(I).ZAxis = MakeVector3(CSng(System.Math.Sin(Radians)), 0, CSng(System.Math.Cos(Radians)))
                    World.Items(I).YAxis = MakeVector3(0.0!, 1.0!, 0.0!)
                    World.Items(I).Update()
                End If
            Next
            NeedToRedraw = True
        End If
    End Sub

    ''' <summary>
    ''' Nothing happens without a world, so the cursor instance is only re-pointed at Model_Cursor
    ''' when world content is about to be unloaded and reloaded.
    ''' </summary>
    Private Sub ReloadResourcesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadResourcesToolStripMenuItem.Click
        If World IsNot Nothing Then
            DGE.Instance_ReplaceModel(Instance_Cursor, Model_Cursor) : RE()
            World.UnloadEngineContent()
            DGE.Engine_RemoveUnusedResources()
            World.LoadEngineContent()
        End If
    End Sub

    Private Sub LoadModelFromFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadModelFromFileToolStripMenuItem.Click
        If World IsNot Nothing Then
            ' frmLoadModels shows the missing and existing model lists that LargeUpdate fills.
            frmLoadModels.Show()
        End If
    End Sub

    ''' <summary>
    ''' Only the items' selection flags change; lstItems keeps its highlighted row.
    ''' </summary>
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If World IsNot Nothing Then
            For I = 0 To World.Items.Count - 1
                World.Items(I).SetSelected(True)
            Next
            NeedToRedraw = True
        End If
    End Sub

    Private Sub SelectNoneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectNoneToolStripMenuItem.Click
        If World IsNot Nothing Then
            For I = 0 To World.Items.Count - 1
                World.Items(I).SetSelected(False)
            Next
            NeedToRedraw = True
        End If
    End Sub

    ''' <summary>
    ''' LargeUpdate rebuilds both the model and instance lists from the reduced model set.
    ''' </summary>
    Private Sub RemoveUnusedModelsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveUnusedModelsToolStripMenuItem.Click
        If World IsNot Nothing Then
            World.RemoveUnusedModels()
            LargeUpdate()
        End If
    End Sub

    Private Sub DirectSunAsCameraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirectSunAsCameraToolStripMenuItem.Click
        'Point the sunlight source in the direction of the perspective camera
        DGE.Camera_Get4x4System_OutM4(PerspectiveCamera.CameraRef)
        Dim CameraTransform As Matrix4
        CameraTransform = GetMatrix4FromMatrixBuffer() : RE() 'Retrieve camera transform from the matrix buffer
        LightSource_Sun_Dir = Vector4ToVector3(CameraTransform.ZAxis) 'The direction of the camera is the Z axis
        Dim Up As Vector3
        Up = Vector4ToVector3(CameraTransform.YAxis) 'The up direction of the camera is the Y axis
        ' Only direction and up change here; RenderWorld still moves the sun's position to the
        ' camera every frame.
        DGE.LightSource_SetDirection(LightSource_Sun, LightSource_Sun_Dir.X, LightSource_Sun_Dir.Y, LightSource_Sun_Dir.Z, Up.X, Up.Y, Up.Z)
    End Sub
End Class
