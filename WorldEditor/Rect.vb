''' <summary>
''' Defines the rectangular coordinates of where to place the text on the screen
''' </summary>
Friend Structure Rect

    ''' <summary>
    ''' The left edge
    ''' </summary>
    Public Left As Integer

    ''' <summary>
    ''' The top edge
    ''' </summary>
    Public Top As Integer

    ''' <summary>
    ''' The right edge
    ''' </summary>
    Public Right As Integer

    ''' <summary>
    ''' The bottom edge
    ''' </summary>
    Public Bottom As Integer

End Structure
