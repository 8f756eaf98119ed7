''' <summary>
''' Defines a point in world coordinates at which an intersection has been found together with the normal vector at that point.
''' </summary>
Friend Structure ImpactPoint

    ''' <summary>
    ''' The exact position of the intersection found in world coordinates
    ''' </summary>
    Public HitPoint As Math.Vector3

    ''' <summary>
    ''' The normal vector at the point where the line intersects the object
    ''' </summary>
    Public Normal As Math.Vector3

    ''' <summary>
    ''' The index of the item that was found to intersect
    ''' </summary>
    Public ItemIndex As Integer
End Structure
