''' <summary>
''' Loads the editor's shaders into the engine and draws 2D shapes on an engine draw surface:
''' textured or plain-colored rectangles, three-slice stretched bars, lines and monospaced text.
''' Callers give positions in pixels of the output surface. DrawRect and DrawLine divide by the
''' surface size and map centres onto a -1 to 1 range before issuing a single quad. Texture, color
''' and source UV inputs are handed to the engine first and the quad call comes after them.
''' Shader_Init must fill the shader fields before any drawing, and text drawing needs the font
''' atlas fields that Texture_Init sets.
''' </summary>
Module Shaders
    Friend DrawShader_0Tex As Integer
    Friend DrawShader_1Tex As Integer
    Friend PostEffect_Blend2 As Integer
    Friend MaterialShader_FixedWireFrame As Integer
    Friend MaterialShader_SimpleColor As Integer


    ''' <summary>
    ''' Each loader hands the file name to the engine through EngineShell.InsertStringToEngine and
    ''' then calls a load method that takes no name of its own. It returns the shader handle the
    ''' engine gives back.
    ''' </summary>
    Friend Function LoadDrawShader(ByVal Filename As String) As Integer
        EngineShell.InsertStringToEngine(Filename)
        LoadDrawShader = frmMain.DGE.Shader_LoadAsDrawShader_InSB() : EngineShell.RE()
    End Function
    Friend Function LoadPostEffect(ByVal Filename As String) As Integer
        EngineShell.InsertStringToEngine(Filename)
        LoadPostEffect = frmMain.DGE.Shader_LoadAsPostEffect_InSB() : EngineShell.RE()
    End Function
    Friend Function LoadMaterialShader(ByVal Filename As String) As Integer
        EngineShell.InsertStringToEngine(Filename)
        LoadMaterialShader = frmMain.DGE.Shader_LoadAsMaterial_InSB() : EngineShell.RE()
    End Function
    ''' <summary>
    ''' U runs from 0 to the rect's width and V from 0 to its height, unlike the 0 to 1 ranges built
    ''' elsewhere in this module.
    ''' </summary>
    Friend Sub UVSourceFromRect(ByRef Location As Rect)
        frmMain.DGE.Draw_GiveInputSourceRectangleUV1(0.0F, Rect_GetWidth(Location), 0.0F, Rect_GetHeight(Location)) : EngineShell.RE()
    End Sub
    Friend Sub Draw_SetInputColor(ByRef Color As Vector4)
        frmMain.DGE.Draw_GiveInputColor(Color.X, Color.Y, Color.Z, Color.W) : EngineShell.RE()
    End Sub

    Friend Sub Shader_Init()
        DrawShader_0Tex = LoadDrawShader("Editor_D_FullQuad_Color")
        DrawShader_1Tex = LoadDrawShader("Editor_D_FullQuad_1Tex")
        PostEffect_Blend2 = LoadPostEffect("PE_Blend2")

        ' The default material shader's handle is passed straight to the engine and is not kept in
        ' any field.
        frmMain.DGE.Shader_UseAsDefaultMaterialShader(LoadMaterialShader("Editor_DefaultMaterialShader"))

        MaterialShader_FixedWireFrame = LoadMaterialShader("Editor_M_FixedWire")
        MaterialShader_SimpleColor = LoadMaterialShader("Editor_M_SimpleColor")
    End Sub

    ''' <summary>
    ''' The centre is (Left + Right) / 2 taken as a fraction of the surface width and mapped through
    ''' Lerp from -1 to 1, and each axis is the rect size over the surface size. Example: on an
    ''' 800-wide surface, Left 100 and Right 300 give a centre fraction of 200 / 800 = 0.25 and an X
    ''' axis of 0.25. VB's / is floating-point, so nothing is rounded to whole pixels.
    ''' </summary>
    Friend Sub DrawRect(ByVal OutputDrawSurface As Integer, ByVal DrawShader As Integer, ByRef Location As Rect, ByVal Filter As Integer)
        Dim owidth As Integer = frmMain.DGE.DrawSurface_GetWidth(OutputDrawSurface) : EngineShell.RE()
        Dim oheight As Integer = frmMain.DGE.DrawSurface_GetHeight(OutputDrawSurface) : EngineShell.RE()
        With Location
            frmMain.DGE.Draw_RenderQuad(OutputDrawSurface, DrawShader, Lerp(-1.0F, 1.0F, (.Left + .Right) / (2 * owidth)), Lerp(-1.0F, 1.0F, (.Top + .Bottom) / (2 * oheight)), Rect_GetWidth(Location) / owidth, 0.0F, 0.0F, Rect_GetHeight(Location) / oheight, Filter) : EngineShell.RE()
        End With
    End Sub
    ''' <summary>
    ''' Centres a quad on the segment's midpoint. One axis is the full start-to-end vector and the
    ''' other is the unit perpendicular (ray.Y, -ray.X) scaled by Thickness pixels, and all are
    ''' divided by the surface size as in DrawRect. The color-only shader is used, and no input
    ''' color or source is set here.
    ''' </summary>
    Friend Sub DrawLine(ByVal OutputDrawSurface As Integer, ByRef StartPoint As Vector2, ByRef EndPoint As Vector2, ByVal Thickness As Single)
        Dim owidth As Integer = frmMain.DGE.DrawSurface_GetWidth(OutputDrawSurface) : EngineShell.RE()
        Dim oheight As Integer = frmMain.DGE.DrawSurface_GetHeight(OutputDrawSurface) : EngineShell.RE()
        Dim middle As Vector2 = MiddleVector2(StartPoint, EndPoint)
        Dim ray As Vector2 = ToVector2(StartPoint, EndPoint)
        Dim norm As Vector2 = NormalVector2(MakeVector2(ray.Y, -ray.X))
        Dim sideV As Vector2 = MulVector2(norm, Thickness)
        Dim relM As Vector2 = MakeVector2(middle.X / owidth, middle.Y / oheight)
        Dim relV As Vector2 = MakeVector2(ray.X / owidth, ray.Y / oheight)
        Dim relS As Vector2 = MakeVector2(sideV.X / owidth, sideV.Y / oheight)
        frmMain.DGE.Draw_RenderQuad(OutputDrawSurface, DrawShader_0Tex, Lerp(-1.0F, 1.0F, relM.X), Lerp(-1.0F, 1.0F, relM.Y), relS.X, relS.Y, relV.X, relV.Y, 1) : EngineShell.RE()
    End Sub
    Friend Sub DrawRectWithinBound(ByVal OutputDrawSurface As Integer, ByRef Location As Rect, ByRef Bound As Rect, ByRef UV As RectUV, ByRef Color As Vector4, ByVal Texture As Integer, ByVal Filter As Integer)
        'Clamps Location to Bound if necessary and adjusts UV accordingly. Stops drawing if the rect is 100% out of bound.
        Dim DrawShader As Integer
        Dim LocationW As Rect = Location
        Dim UVW As RectUV = UV
        ' Because of <=, a rect that only shares a border with Bound counts as not overlapping and
        ' draws nothing.
        Dim Overlaps As Boolean = Not (LocationW.Right <= Bound.Left OrElse Bound.Right <= LocationW.Left OrElse LocationW.Bottom <= Bound.Top OrElse Bound.Bottom <= LocationW.Top)
        If Overlaps Then
            Dim PercentageTemp As Double
            ' Each clipped edge moves the matching UV edge by the same fraction of the rect.
            ' Example: Location 0 to 100, UV 0 to 1, Bound.Left 25 gives 0.25, so MinU becomes
            ' 0.25. With Bound.Right 75 next, InverseLerp(25, 100, 75) = 2/3 and MaxU = Lerp(0.25,
            ' 1, 2/3) = 0.75.
            If LocationW.Left < Bound.Left Then
                PercentageTemp = InverseLerp(LocationW.Left, LocationW.Right, Bound.Left)
                LocationW.Left = Bound.Left
                UVW.MinU = Lerp(UVW.MinU, UVW.MaxU, PercentageTemp)
            End If
            If LocationW.Right > Bound.Right Then
                ' Measures against the already clipped Left and MinU, which agree with each other
                ' because both were updated together above.
                PercentageTemp = InverseLerp(LocationW.Left, LocationW.Right, Bound.Right)
                LocationW.Right = Bound.Right
                UVW.MaxU = Lerp(UVW.MinU, UVW.MaxU, PercentageTemp)
            End If
            If LocationW.Top < Bound.Top Then
                PercentageTemp = InverseLerp(LocationW.Top, LocationW.Bottom, Bound.Top)
                LocationW.Top = Bound.Top
                UVW.MinV = Lerp(UVW.MinV, UVW.MaxV, PercentageTemp)
            End If
            If LocationW.Bottom > Bound.Bottom Then
                PercentageTemp = InverseLerp(LocationW.Top, LocationW.Bottom, Bound.Bottom)
                LocationW.Bottom = Bound.Bottom
                UVW.MaxV = Lerp(UVW.MinV, UVW.MaxV, PercentageTemp)
            End If

            ' A texture handle of 0 selects the color-only shader; any other handle selects the
            ' one-texture shader.
            If Texture = 0 Then
                DrawShader = DrawShader_0Tex
            Else
                DrawShader = DrawShader_1Tex
            End If
            frmMain.DGE.Draw_GiveInputSurface(0, Texture) : EngineShell.RE()
            Draw_SetInputColor(Color)
            frmMain.DGE.Draw_GiveInputSourceRectangleUV1(UVW.MinU, UVW.MaxU, UVW.MinV, UVW.MaxV) : EngineShell.RE()
            DrawRect(OutputDrawSurface, DrawShader, LocationW, Filter)
        End If
    End Sub
    ''' <summary>
    ''' Three-slice draw: the two ends each keep UnstretchedColumns pixels of texture and only the
    ''' middle stretches. Each slice goes through DrawRectWithinBound, so clipping applies to each
    ''' slice.
    ''' </summary>
    Friend Sub DrawRectWithinBound_Wide(ByVal OutputDrawSurface As Integer, ByRef Location As Rect, ByRef Bound As Rect, ByRef UV As RectUV, ByRef Color As Vector4, ByVal Texture As Integer, ByVal Filter As Integer, ByVal Texture_Width As Integer, ByVal UnstretchedColumns As Integer)
        ' LocL is the left end, LocM the stretched middle and LocR the right end.
        Dim LocL, LocM, LocR As Rect
        LocL = MakeRect(Location.Left, Location.Top, Location.Left + UnstretchedColumns, Location.Bottom)
        LocM = MakeRect(Location.Left + UnstretchedColumns, Location.Top, Location.Right - UnstretchedColumns, Location.Bottom)
        LocR = MakeRect(Location.Right - UnstretchedColumns, Location.Top, Location.Right, Location.Bottom)
        Dim UV1, UV3 As Single
        ' Example: Texture_Width 64, UnstretchedColumns 8 and UV 0 to 1 give UV1 = 0.125 and UV3 =
        ' 0.875. A 200-pixel-wide Location then becomes slices 8, 184 and 8 pixels wide.
        UV1 = Lerp(UV.MinU, UV.MaxU, UnstretchedColumns / Texture_Width)
        UV3 = Lerp(UV.MaxU, UV.MinU, UnstretchedColumns / Texture_Width)
        ' At or below the texture's width the rect is drawn once with the whole UV range.
        If Rect_GetWidth(Location) <= Texture_Width Then
            DrawRectWithinBound(OutputDrawSurface, Location, Bound, UV, Color, Texture, Filter)
        Else
            Dim UVT As RectUV
            UVT = MakeRectUV(UV.MinU, UV1, UV.MinV, UV.MaxV)
            DrawRectWithinBound(OutputDrawSurface, LocL, Bound, UVT, Color, Texture, Filter)
            UVT = MakeRectUV(UV1, UV3, UV.MinV, UV.MaxV)
            DrawRectWithinBound(OutputDrawSurface, LocM, Bound, UVT, Color, Texture, Filter)
            UVT = MakeRectUV(UV3, UV.MaxU, UV.MinV, UV.MaxV)
            DrawRectWithinBound(OutputDrawSurface, LocR, Bound, UVT, Color, Texture, Filter)
        End If
    End Sub
    ''' <summary>
    ''' Draws one cell per character on a single line with no wrapping, moving FontTileWidth pixels
    ''' right for each character; an empty Message draws nothing.
    ''' </summary>
    Friend Sub PrintTextFromPoint(ByVal OutputDrawSurface As Integer, ByVal Message As String, ByVal Start As Vector2, ByVal Color As Vector4)
        Dim StringLenght As Integer
        Dim CharCode As Integer
        StringLenght = Len(Message)
        For CharC As Integer = 1 To StringLenght
            frmMain.DGE.Draw_GiveInputSurface(0, FontAtlas_LucidaConsole_10) : EngineShell.RE()
            CharCode = Asc(Mid$(Message, CharC, 1))

            ' The atlas is a 16 by 16 grid indexed by character code: the column is code Mod 16
            ' and the row is code / 16 floored by Int. Example: 'A' is 65, which gives column 1
            ' and row 4, so U 1/16 to 2/16 and V 4/16 to 5/16.
            Dim X As Single = Int(CharCode Mod 16)
            Dim Y As Single = Int(CharCode / 16)
            frmMain.DGE.Draw_GiveInputSourceRectangleUV1(X / 16, (X + 1) / 16, Y / 16, (Y + 1) / 16) : EngineShell.RE()
            Draw_SetInputColor(Color)
            DrawRect(OutputDrawSurface, DrawShader_1Tex, MakeRect(Start.X + (CharC - 1) * FontTileWidth, Start.Y, Start.X + CharC * FontTileWidth, Start.Y + FontTileHeight), 1)
        Next CharC
    End Sub
    ''' <summary>
    ''' Word-wraps Message inside Bounds, counted in whole character cells. Words are split only on
    ''' spaces and each word is drawn with PrintTextFromPoint.
    ''' </summary>
    Friend Sub PrintMultiLineTextWithinRect(ByVal OutputDrawSurface As Integer, ByRef Message As String, ByRef Bounds As Rect, ByRef Color As Vector4)
        ' The / result is rounded when assigned to Integer, not truncated.
        Dim LinesWidth As Integer = Rect_GetWidth(Bounds) / FontTileWidth
        Dim LinesHeight As Integer = Rect_GetHeight(Bounds) / FontTileHeight
        Dim LinePos As Integer = 0
        Dim LineCount As Integer = 0
        Dim StringLength As Integer = Len(Message)
        Dim LineString As String = ""
        For Ci As Integer = 1 To StringLength
            frmMain.DGE.Draw_GiveInputSurface(0, FontAtlas_LucidaConsole_10) : EngineShell.RE()
            Dim TextT As String = Mid$(Message, Ci, 1)
            If TextT = " " Then
                ' A word moves to the next line when it would end past LinesWidth; a word ending
                ' exactly at LinesWidth still fits. A word longer than a whole line moves down
                ' even from position 0 and is then drawn unbroken. Once the line index reaches
                ' LinesHeight, the remaining text is dropped.
                If LinePos + Len(LineString) > LinesWidth Then
                    LineCount += 1
                    LinePos = 0
                    If LineCount >= LinesHeight Then
                        Exit Sub
                    End If
                End If
                PrintTextFromPoint(OutputDrawSurface, LineString, MakeVector2(Bounds.Left + LinePos * FontTileWidth, Bounds.Top + LineCount * FontTileHeight), Color)
                ' The +1 covers the space. Repeated spaces give empty words that only advance one
                ' cell each.
                LinePos += Len(LineString) + 1
                LineString = ""
            Else
                LineString &= TextT
            End If
        Next Ci
        ' The last word has no trailing space, so it is placed here using the same rules as inside
        ' the loop.
        If LinePos + Len(LineString) > LinesWidth Then
            LineCount += 1
            LinePos = 0
            If LineCount >= LinesHeight Then
                Exit Sub
            End If
        End If
        PrintTextFromPoint(OutputDrawSurface, LineString, MakeVector2(Bounds.Left + LinePos * FontTileWidth, Bounds.Top + LineCount * FontTileHeight), Color)
        LinePos += Len(LineString) + 1
        LineString = ""
    End Sub
End Module
