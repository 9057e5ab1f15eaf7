''' <summary>Provides commands to modify sketches.</summary>
Public Interface ICadSketch
    ''' <summary>Redefines the placement of a sketch.</summary>
    ''' <param name="sketchName">The name of the sketch.</param>
    ''' <param name="planeName">The name of the plane.</param>
    ''' <param name="originName">The name of the origin.</param>
    ''' <param name="axisName">The name of the axis.</param>
    ''' <param name="AxisIsX">True if the axis is the X axis.</param>
    ''' <param name="NaturalAxisDirection">True to keep the natural axis direction.</param>
    Sub Redefine(sketchName As String, planeName As String, originName As String, axisName As String, Optional AxisIsX As Boolean = True, Optional NaturalAxisDirection As Boolean = True)
End Interface
