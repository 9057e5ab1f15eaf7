Imports Autodesk.iLogic.Types

''' <summary>Main point of access to functions that consume Inventor geometry types, and to create Inventor geometry types.</summary>
Public Interface IGeometry
    ''' <summary>Create a point to represent the (x, y, z) Inventor 3D point.</summary>
    ''' <param name="x">The X value in document units.</param>
    ''' <param name="y">The Y value in document units.</param>
    ''' <param name="z">The Z value in document units.</param>
    Function Point(x As Double, y As Double, z As Double) As DocumentUnitsPoint

    ''' <summary>Retrieves the point of an Inventor "Line", "PlanarSketchEntity", or workpoint.</summary>
    ''' <param name="entityName">The name of the entity.</param>
    ''' <remarks>Create a ComponentArgument radio button input to choose one of the 
    ''' entries in a list, and then uses the name of the entity for CAD entity manipulation.</remarks>
    Function Point(entityName As String) As DocumentUnitsPoint

    ''' <summary>Gets the point of an inventor planar sketch or line.</summary>
    ''' <param name="component">The argument object with the component name, usually created from a ComponentArgument.</param>
    ''' <param name="entityName">The name of the Point entity.</param>
    Function Point(component As ComponentArgument, entityName As String) As DocumentUnitsPoint

    ''' <summary>Create a vector to represent the Inventor 3D vector.</summary>
    ''' <param name="x">The X component in document units.</param>
    ''' <param name="y">The Y component in document units.</param>
    ''' <param name="z">The Z component in document units.</param>
    Function Vector(x As Double, y As Double, z As Double) As DocumentUnitsVector

    ''' <summary>Built-in identity matrix definition.</summary>
    Function Matrix() As DocumentUnitsMatrix

    ''' <summary>Create a matrix object that represents the Inventor 3D transform matrix from an array of numbers.</summary>
    ''' <param name="cells">Array of 12 numbers starting with the top rows, and ending with the last column.</param>
    ''' <remarks>Input is: c0, c4, c8, c12, c1, c5, c9, c13, c2, c6, c10, c14.</remarks>
    Function Matrix(ParamArray cells As Double()) As DocumentUnitsMatrix

    ''' <summary>Builds a matrix from a UCS (user coordinate system) name.</summary>
    ''' <param name="ucsName">The name of the UCS.</param>
    Function Matrix(ucsName As String) As DocumentUnitsMatrix

    ''' <summary>Builds a matrix from a UCS (user coordinate system) name.</summary>
    ''' <param name="component">The argument object with the component name, usually created from a ComponentArgument.</param>
    ''' <param name="ucsName">The name of the UCS.</param>
    Function Matrix(component As ComponentArgument, ucsName As String) As DocumentUnitsMatrix

    ''' <summary>Creates transform matrix the coodinate system located with x, y, z axes along the given directions at the given origin.</summary>
    ''' <param name="originPt">The origin of the coordinate system in document units.</param>
    ''' <param name="xDirection">The positive x axis direction of the coordinate system.</param>
    ''' <param name="yDirection">The positive y axis direction of the coordinate system.</param>
    ''' <remarks>The xDirection and yDirection don't have to be perpendicular. zDirection is computed as the cross product of the other two.</remarks>
    Function Matrix(originPt As DocumentUnitsPoint, xDirection As DocumentUnitsVector, yDirection As DocumentUnitsVector) As DocumentUnitsMatrix

    ''' <summary>Creates matrix for a coodinate system located with x, y, z axes along the given directions at the given origin.</summary>
    ''' <param name="originPt">The origin of the coordinate system in document units.</param>
    ''' <param name="xDirection">The positive x axis direction of the coordinate system.</param>
    ''' <param name="zDirection">The positive z axis direction of the coordinate system.</param>
    ''' <param name="rotationAngle">The rotation angle value in degree units.</param>
    ''' <remarks>
    ''' xDirection and zDirection don't have to be perpendicular. yDirection is computed 
    ''' as the cross product of the other two. Once the y axis direction is computed, the coordinate system is rotated 
    ''' around the "yDirection" by the given "rotationAngle". This can be used to specify orientations using 
    ''' rotation angles for face normal or work plane normal.
    ''' </remarks>
    Function Matrix(originPt As DocumentUnitsPoint, xDirection As DocumentUnitsVector, zDirection As DocumentUnitsVector, rotationAngle As Double) As DocumentUnitsMatrix

    ''' <summary>Create a point2d to represent the (x, y) Inventor 2D point.</summary>
    ''' <param name="x">The X value in document units.</param>
    ''' <param name="y">The Y value in document units.</param>
    Function Point2d(x As Double, y As Double) As DocumentUnitsPoint2d

    ''' <summary>Takes a 2x2 array of numbers (for each row) and returns a list of 2D points.</summary>
    ''' <param name="points">The 2x2 array of numbers.</param>
    Function Point2dList(points As Double(,)) As System.Collections.Generic.IList(Of DocumentUnitsPoint2d)

    ''' <summary>Create a vector to represent the Inventor 2D vector.</summary>
    ''' <param name="x">The X component in document units.</param>
    ''' <param name="y">The Y component in document units.</param>
    Function Vector2d(x As Double, y As Double) As DocumentUnitsVector2d
End Interface
