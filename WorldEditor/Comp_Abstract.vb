''' <summary>
''' A part of the engine area: a rectangle of the final output that draws itself and takes the
''' mouse events that fall inside it.
''' </summary>
MustInherit Class Comp_Abstract
    Friend Location As Rect
    Friend Visible As Boolean = True

    Friend MustOverride Sub Draw(ByVal Active As Boolean, ByVal OutputDrawSurface As Integer)
    Friend MustOverride Sub Event_MouseDown(ByVal e As AxQuareVik._DDFPGEEvents_MouseDownEvent)
    Friend MustOverride Sub Event_MouseMove(ByVal e As AxQuareVik._DDFPGEEvents_MouseMoveEvent)
    Friend MustOverride Sub Event_MouseUp(ByVal e As AxQuareVik._DDFPGEEvents_MouseUpEvent)
    Friend MustOverride Sub Resize()
End Class
