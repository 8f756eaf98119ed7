''' <summary>
''' Draws one editor viewport into the shared output surface, and does nothing until Resize has
''' created its two engine surfaces: a target at twice the view's rectangle (capped at 8192 per
''' side) and a result at the rectangle's size. With an orthogonal camera, each world item is drawn
''' as a coloured wireframe onto the result, unselected items first and selected items on top with
''' an extra filled pass. With a perspective camera, RenderWorld renders the scene into the target
''' surface and blends it into the result. The result is then drawn at Location into the caller's
''' surface, and every engine call is followed by EngineShell.RE().
''' </summary>
Class Comp_Surface
    Inherits Comp_Abstract

    Dim DrawSurface_Target As Integer
    Dim DrawSurface_Result As Integer
    Friend CameraRef As Integer

    Friend Overrides Sub Draw(ByVal Active As Boolean, ByVal OutputDrawSurface As Integer)
        ' A zero target means Resize has not run yet, so the method exits before even the final
        ' copy to the output.
        If DrawSurface_Target = 0 Then Exit Sub

        ' With no camera or no loaded world, the result surface is not redrawn, but its old
        ' contents are still copied out below.
        If CameraRef <> 0 And GlobalData.World IsNot Nothing Then
            If frmMain.DGE.Camera_IsOrthogonal(CameraRef) Then

                Dim Col As Math.Vector3
                ' Clearing to opaque black each frame gives the wireframes a fresh background.
                frmMain.DGE.DrawSurface_FillWithColor(DrawSurface_Result, 0, 0, 0, 1)
                EngineShell.RE()

                For Item As Integer = 0 To GlobalData.World.Items.Count - 1
                    ' Hover wins over locked: hovered is white, locked is grey, and everything
                    ' else is cyan. SetHoverItem in ComponentManager never hovers a locked item,
                    ' so both cases cannot apply at once through that path.
                    If Item = HoverItem Then Col = Math.MakeVector3(1.0F, 1.0F, 1.0F) Else If GlobalData.World.Items(Item).Locked Then Col = Math.MakeVector3(0.4F, 0.4F, 0.4F) Else Col = Math.MakeVector3(0.0F, 0.7F, 0.7F)
                    If Not GlobalData.World.Items(Item).GetSelected() Then
                        frmMain.DGE.Camera_RenderInstance(CameraRef, DrawSurface_Result, GlobalData.World.Items(Item).InstanceRef, Shaders.MaterialShader_FixedWireFrame, 1, 2, 0, Col.X, Col.Y, Col.Z, 1, -1)
                        EngineShell.RE()
                    End If
                Next
                ' This second pass runs after every unselected item, so selected outlines land on
                ' top of them.
                For Item As Integer = 0 To GlobalData.World.Items.Count - 1
                    ' Selected items are green, with a brighter green when the item is also
                    ' hovered.
                    If Item = HoverItem Then Col = Math.MakeVector3(0.5F, 1.0F, 0.5F) Else Col = Math.MakeVector3(0.4F, 0.7F, 0.4F)
                    If GlobalData.World.Items(Item).GetSelected() Then
                        frmMain.DGE.Camera_RenderInstance(CameraRef, DrawSurface_Result, GlobalData.World.Items(Item).InstanceRef, Shaders.MaterialShader_FixedWireFrame, 1, 2, 0, Col.X, Col.Y, Col.Z, 1, -1)
                        EngineShell.RE()
                        ' A second render of the same item uses the simple-colour shader, with 0.4
                        ' where the wireframe pass gives 1, so a filled shape is layered over the
                        ' outline.
                        frmMain.DGE.Camera_RenderInstance(CameraRef, DrawSurface_Result, GlobalData.World.Items(Item).InstanceRef, Shaders.MaterialShader_SimpleColor, 1, 2, 0, Col.X, Col.Y, Col.Z, 0.4F, -1)
                        EngineShell.RE()
                    End If
                Next

            Else
                'Perspective Camera
                RenderWorld(DrawSurface_Target, DrawSurface_Result, 1)
            End If
        End If

        ' The result surface becomes input 0 of the one-texture draw shader, which copies it into
        ' the output at this component's rectangle.
        frmMain.DGE.Draw_GiveInputSurface(0, DrawSurface_Result)
        EngineShell.RE()
        Shaders.DrawRect(OutputDrawSurface, Shaders.DrawShader_1Tex, Location, 1)

    End Sub

    ''' <summary>
    ''' Clears the output to zero, including alpha, then renders the scene Iterations times. Each
    ''' render is added with weight 1/Iterations on top of the existing output at weight 1, so the
    ''' output ends as the average of the frames. For example, with Iterations = 4 each frame
    ''' contributes 0.25. With 0 or fewer the loop never runs and the output stays cleared.
    ''' </summary>
    Friend Sub RenderWorld(ByVal AccumulationDrawSurface As Integer, ByVal OutputDrawSurface As Integer, ByVal Iterations As Integer)
        frmMain.DGE.DrawSurface_FillWithColor(OutputDrawSurface, 0, 0, 0, 0)
        EngineShell.RE()

        For Frame As Integer = 1 To Iterations

            frmMain.DGE.LightSource_ClearShadows()
            ' Each frame moves the sun by up to ±0.05 on each axis around LightSource_Sun_Pos,
            ' since Rnd() - 0.5 lies in [-0.5, 0.5) and is scaled by 0.1.
            frmMain.DGE.LightSource_SetPos(LightSource_Sun, CSng(LightSource_Sun_Pos.X + (Rnd() - 0.5) * 0.1), CSng(LightSource_Sun_Pos.Y + (Rnd() - 0.5) * 0.1), CSng(LightSource_Sun_Pos.Z + (Rnd() - 0.5) * 0.1))
            EngineShell.RE()
            ' With several frames, the second direction vector is random on each axis in [-0.5,
            ' 0.5), so the averaged shadows come out soft. A single frame uses a fixed (0, 1, 0)
            ' instead.
            If Iterations > 1 Then
                frmMain.DGE.LightSource_SetDirection(LightSource_Sun, LightSource_Sun_Dir.X, LightSource_Sun_Dir.Y, LightSource_Sun_Dir.Z, CSng(Rnd() - 0.5), CSng(Rnd() - 0.5), CSng(Rnd() - 0.5))
                EngineShell.RE()
            Else
                frmMain.DGE.LightSource_SetDirection(LightSource_Sun, LightSource_Sun_Dir.X, LightSource_Sun_Dir.Y, LightSource_Sun_Dir.Z, 0, 1, 0)
                EngineShell.RE()
            End If
            frmMain.DGE.Camera_RenderScene(CameraRef, AccumulationDrawSurface, 0)
            EngineShell.RE()

            frmMain.DGE.PostEffect_GiveInputSurface(0, AccumulationDrawSurface, 0)
            EngineShell.RE()
            frmMain.DGE.PostEffect_GiveInputVector(0, CSng(1 / Iterations), CSng(1 / Iterations), CSng(1 / Iterations), CSng(1 / Iterations))
            EngineShell.RE()
            frmMain.DGE.PostEffect_GiveInputSurface(1, OutputDrawSurface, 0)
            EngineShell.RE()
            frmMain.DGE.PostEffect_GiveInputVector(1, 1, 1, 1, 1)
            EngineShell.RE()
            ' Output is both input 1 and the render target, which is how the frames accumulate.
            frmMain.DGE.PostEffect_RenderShader(OutputDrawSurface, Shaders.PostEffect_Blend2)

        Next
    End Sub

    Friend Overrides Sub Event_MouseDown(ByVal e As AxQuareVik._DDFPGEEvents_MouseDownEvent)
    End Sub
    Friend Overrides Sub Event_MouseMove(ByVal e As AxQuareVik._DDFPGEEvents_MouseMoveEvent)
    End Sub
    Friend Overrides Sub Event_MouseUp(ByVal e As AxQuareVik._DDFPGEEvents_MouseUpEvent)
    End Sub

    Friend Overrides Sub Resize()
        ' Existing surfaces are deleted before new ones are made, and a handle of 0 skips
        ' deletion, so the first call is fine.
        If DrawSurface_Target > 0 Then
            frmMain.DGE.DrawSurface_Delete(DrawSurface_Target)
            EngineShell.RE()
        End If
        If DrawSurface_Result > 0 Then
            frmMain.DGE.DrawSurface_Delete(DrawSurface_Result)
            EngineShell.RE()
        End If

        ' For example, a 500×300 rectangle gives a 1000×600 target and a 500×300 result. A
        ' 5000-wide rectangle gives an 8192-wide target.
        Dim Width As Integer = Math.Min_Int(LayoutManager.Rect_GetWidth(Location) * 2, 8192)
        Dim Height As Integer = Math.Min_Int(LayoutManager.Rect_GetHeight(Location) * 2, 8192)
        DrawSurface_Target = frmMain.DGE.DrawSurface_CreateFixed(Width, Height, 1, 0)
        Width = Math.Min_Int(LayoutManager.Rect_GetWidth(Location), 8192)
        Height = Math.Min_Int(LayoutManager.Rect_GetHeight(Location), 8192)
        DrawSurface_Result = frmMain.DGE.DrawSurface_CreateFixed(Width, Height, False, -1)
    End Sub
End Class
