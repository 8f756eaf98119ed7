''' <summary>
''' Module fields are shared across the assembly and start unset: World is Nothing and every number,
''' including Model_NotFound, is zero until code assigns them.
''' </summary>
Friend Module GlobalData

    ''' <summary>
    ''' The currently open project/world
    ''' </summary>
    Friend World As WorldClass

    ''' <summary>
    ''' Stores the value used when a model is not found
    ''' </summary>
    Friend Model_NotFound As Integer

    ''' <summary>
    ''' The near clipping distance of the camera
    ''' </summary>
    Friend NearClip As Single

    ''' <summary>
    ''' The distance to the camera where we hide everything that is farther away to save graphics processing
    ''' </summary>
    Friend FarClip As Single

    ''' <summary>
    ''' The index of the global sun light source
    ''' </summary>
    Friend LightSource_Sun As Integer

    ''' <summary>
    ''' The position of the global sun light
    ''' </summary>
    Friend LightSource_Sun_Pos As Math.Vector3

    ''' <summary>
    ''' The direction of the global sun light
    ''' </summary>
    Friend LightSource_Sun_Dir As Math.Vector3

End Module
