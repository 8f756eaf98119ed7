''' <summary>
''' Provides a list-box item that shows a name while carrying an integer index, and a module of
''' rectangle helpers for laying out controls. NamedIndex.ToString returns only the name, so a list
''' displays it while code reads TheIndex from the selected entry. The split routines cut a parent
''' Rect into side-by-side or stacked parts with a gap of twice HalfSplitSize between them.
''' LimitSize can then shrink a part around its centre, and ApplyRectToObject copies the result onto
''' a control. The module fields are scratch values that every call overwrites.
''' </summary>
Public Class NamedIndex
    Public TheName As String
    Public TheIndex As Integer

    Public Sub New(ByVal NewName As String, ByVal NewIndex As Integer)
        TheName = NewName
        TheIndex = NewIndex
    End Sub

    Public Overrides Function ToString() As String
        Return TheName
    End Function
End Class

Module LayoutManager
    ''' <summary>
    ''' Split points and the last applied size live here, so each call replaces whatever the
    ''' previous call left behind.
    ''' </summary>
    Private SplitAtOneThird As Integer
    Private SplitAtTwoThirds As Integer
    Private LastHeight As Integer
    Private LastWidth As Integer
    Private HorizontalSplitY As Integer
    Private VerticalSplitX As Integer

    Friend Function MakeRect(ByVal NewLeft As Integer, ByVal NewTop As Integer, ByVal NewRight As Integer, ByVal NewBottom As Integer) As Rect
        MakeRect.Left = NewLeft
        MakeRect.Top = NewTop
        MakeRect.Right = NewRight
        MakeRect.Bottom = NewBottom
    End Function

    ''' <summary>
    ''' A rectangle with zero or negative width or height counts as not visible.
    ''' </summary>
    Friend Function Rect_Visible(ByRef R As Rect) As Boolean
        Return R.Right > R.Left And R.Bottom > R.Top
    End Function

    ''' <summary>
    ''' Both edges are inclusive, so a point lying exactly on Right or Bottom is inside.
    ''' </summary>
    Friend Function Rect_Inside(ByRef R As Rect, ByVal X As Integer, ByVal Y As Integer) As Boolean
        Return X >= R.Left And X <= R.Right And Y >= R.Top And Y <= R.Bottom
    End Function

    Friend Function Rect_GetWidth(ByRef R As Rect) As Integer
        Return R.Right - R.Left
    End Function

    Friend Function Rect_GetHeight(ByRef R As Rect) As Integer
        Return R.Bottom - R.Top
    End Function

    Friend Sub VerticalSplit_Three(ByVal Parent As Rect, ByRef LeftSide As Rect, ByRef Center As Rect, ByRef RightSide As Rect, ByVal HalfSplitSize As Integer)
        ' Weighted averages of the edges give the one-third and two-thirds points. For example,
        ' Left 0 and Right 300 give 100 and 200, and HalfSplitSize 2 then yields parts 0-98,
        ' 102-198 and 202-300.
        SplitAtOneThird = CInt(Parent.Left * 0.6666666666666667 + Parent.Right * 0.3333333333333333)
        SplitAtTwoThirds = CInt(Parent.Left * 0.33333333333333337 + Parent.Right * 0.6666666666666666)

        LeftSide.Top = Parent.Top
        LeftSide.Bottom = Parent.Bottom
        LeftSide.Left = Parent.Left
        LeftSide.Right = SplitAtOneThird - HalfSplitSize

        Center.Top = Parent.Top
        Center.Bottom = Parent.Bottom
        Center.Left = SplitAtOneThird + HalfSplitSize
        Center.Right = SplitAtTwoThirds - HalfSplitSize

        RightSide.Top = Parent.Top
        RightSide.Bottom = Parent.Bottom
        RightSide.Left = SplitAtTwoThirds + HalfSplitSize
        RightSide.Right = Parent.Right
    End Sub

    Friend Sub VerticalSplit(ByVal Parent As Rect, ByRef LeftSide As Rect, ByRef RightSide As Rect, ByVal Ratio As Single, ByVal Adder As Integer, ByVal HalfSplitSize As Integer)
        ' Ratio interpolates from Left (0) to Right (1), and Adder shifts the result. Left 0,
        ' Right 200, Ratio 0.25 and Adder 10 put the split at 60, and HalfSplitSize 3 ends the
        ' left part at 57 and starts the right part at 63.
        VerticalSplitX = CInt(Parent.Left * (1.0! - Ratio) + Parent.Right * Ratio + Adder)

        LeftSide.Top = Parent.Top
        LeftSide.Bottom = Parent.Bottom
        LeftSide.Left = Parent.Left
        LeftSide.Right = VerticalSplitX - HalfSplitSize

        RightSide.Top = Parent.Top
        RightSide.Bottom = Parent.Bottom
        RightSide.Left = VerticalSplitX + HalfSplitSize
        RightSide.Right = Parent.Right
    End Sub

    Friend Sub HorizontalSplit(ByVal Parent As Rect, ByRef TopSide As Rect, ByRef BottomSide As Rect, ByVal Ratio As Single, ByVal Adder As Integer, ByVal HalfSplitSize As Integer)
        ' Same interpolation as VerticalSplit but on Top and Bottom, so Ratio 0.5 with Adder 0
        ' splits at the vertical midpoint.
        HorizontalSplitY = CInt(Parent.Top * (1.0! - Ratio) + Parent.Bottom * Ratio + Adder)

        TopSide.Top = Parent.Top
        TopSide.Bottom = HorizontalSplitY - HalfSplitSize
        TopSide.Left = Parent.Left
        TopSide.Right = Parent.Right

        BottomSide.Top = HorizontalSplitY + HalfSplitSize
        BottomSide.Bottom = Parent.Bottom
        BottomSide.Left = Parent.Left
        BottomSide.Right = Parent.Right
    End Sub

    ''' <summary>
    ''' Obj is late-bound, so it must expose Left, Top, width and height. Only the size is raised to
    ''' the minimums; the position is used as given.
    ''' </summary>
    Friend Sub ApplyRectToObject(ByVal Obj As Object, ByRef Rect As Rect, ByVal MinimumWidth As Integer, ByVal MinimumHeight As Integer)
        Obj.Left = Rect.Left
        Obj.Top = Rect.Top
        LastWidth = Rect_GetWidth(Rect)
        LastHeight = Rect_GetHeight(Rect)

        If LastWidth < MinimumWidth Then LastWidth = MinimumWidth
        If LastHeight < MinimumHeight Then LastHeight = MinimumHeight
        Obj.width = LastWidth
        Obj.height = LastHeight
    End Sub

    Friend Sub LimitSize(ByRef Rect As Rect, ByVal MaxWidth As Integer, ByVal MaxHeight As Integer)
        Dim CurWidth As Integer
        ' A limit below zero leaves that dimension unchanged.
        If MaxWidth > -1 Then
            CurWidth = Rect_GetWidth(Rect)
            If CurWidth > MaxWidth Then
                ' Moving Left by half the excess keeps the box centred. Width 100 with MaxWidth 60
                ' moves Left by 20 and sets Right 60 beyond it. An odd excess gives a fractional
                ' half that is rounded on assignment.
                Rect.Left = Rect.Left + (CurWidth - MaxWidth) / 2
                Rect.Right = Rect.Left + MaxWidth
            End If
        End If

        Dim CurHeight As Integer
        If MaxHeight > -1 Then
            CurHeight = Rect_GetHeight(Rect)
            If CurHeight > MaxHeight Then
                ' Same centring as the width case, applied to Top and Bottom.
                Rect.Top = Rect.Top + (CurHeight - MaxHeight) / 2
                Rect.Bottom = Rect.Top + MaxHeight
            End If
        End If
    End Sub
End Module
