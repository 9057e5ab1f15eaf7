''' <summary>Provides measurement functions.</summary>
Public Interface ICadMeasure
    ''' <summary>Measures the minimum distance between two entities.</summary>
    Function MinimumDistance(entityName1 As Object, entityName2 As Object) As Double

    ''' <summary>Measures the minimum distance between two entities in components.</summary>
    Function MinimumDistance(componentName1 As Object, entityName1 As Object, componentName2 As Object, entityName2 As Object) As Double

    ''' <summary>Measures the angle between entities.</summary>
    Function Angle(entityName1 As Object, entityName2 As Object, Optional entityName3 As Object = Nothing) As Double

    ''' <summary>Measures the angle between entities in components.</summary>
    Function Angle(componentName1 As Object, entityName1 As Object, componentName2 As Object, entityName2 As Object, Optional componentName3 As Object = Nothing, Optional entityName3 As Object = Nothing) As Double

    ''' <summary>Measures the area of a sketch.</summary>
    ''' <param name="sketchName">The name of the sketch.</param>
    Function Area(sketchName As String) As Double

    ''' <summary>Measures the perimeter of a sketch.</summary>
    ''' <param name="sketchName">The name of the sketch.</param>
    Function Perimeter(sketchName As String) As Double

    ''' <summary>Gets the length of the model extents.</summary>
    ReadOnly Property ExtentsLength As Double

    ''' <summary>Gets the width of the model extents.</summary>
    ReadOnly Property ExtentsWidth As Double

    ''' <summary>Gets the height of the model extents.</summary>
    ReadOnly Property ExtentsHeight As Double

    ''' <summary>Gets the precise length of the model extents.</summary>
    ReadOnly Property PreciseExtentsLength As Double

    ''' <summary>Gets the precise width of the model extents.</summary>
    ReadOnly Property PreciseExtentsWidth As Double

    ''' <summary>Gets the precise height of the model extents.</summary>
    ReadOnly Property PreciseExtentsHeight As Double
End Interface
