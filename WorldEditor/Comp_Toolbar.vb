''' <summary>
''' Draws a horizontal strip of square tool buttons and turns mouse clicks on them into the current
''' editing tool. InitTools fills ToolButtons, and the list order fixes each button's slot.
''' GetButtonLocation turns a slot into a rectangle, and both drawing and hit testing use it, so
''' what is drawn always matches what can be clicked. Mouse moves update HoverIndex, and mouse downs
''' update ToolIndex and the shared Tool value. Draw reads both indexes each frame to place the
''' pressed background and pick each icon's tint, and an index of -1 means no button.
''' </summary>
Class Comp_Toolbar : Inherits Comp_Abstract
    Friend HoverIndex As Integer
    Friend PressIndex As Integer
    Friend ToolIndex As Integer
    Friend ToolButtons As New List(Of ToolButton)
    Friend Sub InitTools()
        ' Clearing first lets InitTools run again without duplicating buttons. The order of the
        ' Add calls is the left-to-right order on screen.
        ToolButtons.Clear()
        ToolButtons.Add(New ToolButton(ToolAction.SelectionCursor, "Select", "", IconRect_Cursor))
        ToolButtons.Add(New ToolButton(ToolAction.CreateItem, "Create item", "", IconRect_Create))
        ToolButtons.Add(New ToolButton(ToolAction.MoveSelected, "Move selected", "Drag anywhere in a 2D view to move everything that is selected.", IconRect_Move))
        ToolButtons.Add(New ToolButton(ToolAction.RotateSelected, "Rotate selected", "", IconRect_Rotate))
    End Sub
    Friend Overrides Sub Draw(ByVal Active As Boolean, ByVal OutputDrawSurface As Integer)
        frmMain.DGE.Draw_GiveInputSurface(0, Texture_Toolbar)
        RE()
        DrawRect(OutputDrawSurface, DrawShader_1Tex, Location, 0)
        ' A ToolIndex of -1 means nothing is selected, so the pressed background is skipped. It is
        ' drawn before the icons so the selected icon lands on top of it.
        If ToolIndex > -1 Then
            frmMain.DGE.Draw_GiveInputSurface(0, IconAtlas)
            RE()
            frmMain.DGE.Draw_GiveInputSourceRectangleUV1(IconRect_Pressed.MinU, IconRect_Pressed.MaxU, IconRect_Pressed.MinV, IconRect_Pressed.MaxV)
            DrawRect(OutputDrawSurface, DrawShader_1Tex, GetButtonLocation(ToolIndex), 1)
        End If
        Dim I As Integer
        Dim Color As Vector4
        For I = 0 To ToolButtons.Count - 1
            ' Selection wins over hover, so a selected button that is also hovered stays white and
            ' opaque. Hovered buttons get a brighter green and the rest a darker green, both at
            ' 0.8 alpha.
            If I = ToolIndex Then
                Color = MakeVector4(1.0F, 1.0F, 1.0F, 1.0F)
            ElseIf I = HoverIndex Then
                Color = MakeVector4(0.0F, 1.0F, 0.0F, 0.8F)
            Else
                Color = MakeVector4(0.0F, 0.8F, 0.0F, 0.8F)
            End If
            frmMain.DGE.Draw_GiveInputColor(Color.X, Color.Y, Color.Z, Color.W)
            RE()
            frmMain.DGE.Draw_GiveInputSurface(0, IconAtlas)
            RE()
            frmMain.DGE.Draw_GiveInputSourceRectangleUV1(ToolButtons(I).Icon.MinU, ToolButtons(I).Icon.MaxU, ToolButtons(I).Icon.MinV, ToolButtons(I).Icon.MaxV)
            DrawRect(OutputDrawSurface, DrawShader_1Tex, GetButtonLocation(I), 1)
        Next
    End Sub
    Private Function GetButtonLocation(ByVal Index As Integer) As Rect
        ' Buttons are squares Toolbar_Height wide, packed from Location.Left and spanning the
        ' toolbar's full height. Example: with Left 10, Toolbar_Height 32 and Index 2, X runs from
        ' 74 to 106.
        Return MakeRect(Location.Left + Index * Toolbar_Height, Location.Top, Location.Left + (Index + 1) * Toolbar_Height, Location.Bottom)
    End Function
    Private Function GetButtonIndexFromPoint(ByVal X As Integer, ByVal Y As Integer) As Integer
        Dim I As Integer
        ' Returns the first button whose rectangle contains the point, or -1 when none does, which
        ' includes an empty ToolButtons list.
        For I = 0 To ToolButtons.Count - 1
            If Rect_Inside(GetButtonLocation(I), X, Y) Then
                Return I
            End If
        Next
        Return -1
    End Function
    Friend Overrides Sub Event_MouseDown(ByVal e As AxQuareVik._DDFPGEEvents_MouseDownEvent)
        ' A click outside every button leaves the current Tool and its highlight unchanged.
        Dim ButtonIndex As Integer = GetButtonIndexFromPoint(e.x, e.y)
        If ButtonIndex > -1 Then
            ToolIndex = ButtonIndex
            [Tool] = ToolButtons(ToolIndex).Action
        End If
    End Sub
    Friend Overrides Sub Event_MouseMove(ByVal e As AxQuareVik._DDFPGEEvents_MouseMoveEvent)
        ' This is set on every move, so leaving all buttons sets HoverIndex back to -1 and removes
        ' the hover tint.
        HoverIndex = GetButtonIndexFromPoint(e.x, e.y)
    End Sub
    Friend Overrides Sub Event_MouseUp(ByVal e As AxQuareVik._DDFPGEEvents_MouseUpEvent)

    End Sub
    Friend Overrides Sub Resize()

    End Sub
    Friend Class ToolButton
        Friend Action As ToolAction
        Friend Name As String
        Friend HelpText As String
        Friend Icon As RectUV
        Friend Sub New(ByVal NewAction As ToolAction, ByVal NewName As String, ByVal NewHelpText As String, ByVal NewIcon As RectUV)
            Action = NewAction
            Name = NewName
            HelpText = NewHelpText
            Icon = NewIcon
        End Sub
    End Class
End Class
