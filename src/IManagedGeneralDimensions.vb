' Declares the general-dimension collection wrapper and the typed per-item wrappers it returns.
' Each Add method takes a name, a text-position spec that matches the dimension kind, and one to
' three GeometryIntent values. Its optional style and layer default to Nothing. Each item wrapper
' redeclares NativeEntity with a narrower Inventor type than its base, so the returned handle
' exposes the specific native dimension.
Imports Inventor
Imports Autodesk.iLogic.Types

''' <summary>
''' NativeEntity here is typed DiameterGeneralDimension, hiding the GeneralDimension-typed member
''' inherited from IManagedGeneralDimension.
''' </summary>
Public Interface IManagedDiameterGeneralDimension
    Inherits IManagedGeneralDimension

    ReadOnly Property NativeEntity As DiameterGeneralDimension
End Interface

Public Interface IManagedGeneralDimensions
    Inherits IManagedCollectionWrapper(Of GeneralDimensions, IManagedGeneralDimension, GeneralDimension)

    ''' <summary>
    ''' Only the first intent is required, so a call can dimension a single entity; the type
    ''' defaults to kAlignedDimensionType and arrowheads default to inside.
    ''' </summary>
    Function AddLinear(name As String, textOrigin As LinearDimensionTextPositionSpec, intentOne As GeometryIntent, Optional intentTwo As GeometryIntent = Nothing, Optional dimensionType As DimensionTypeEnum = DimensionTypeEnum.kAlignedDimensionType, Optional alignmentGeometry As Object = Nothing, Optional arrowHeadsInside As Boolean = True, Optional dimensionStyle As Inventor.DimensionStyle = Nothing, Optional layer As Inventor.Layer = Nothing) As IManagedLinearGeneralDimension
    ''' <summary>
    ''' Unlike AddLinear, both intents are required here, and the only arrow option hides the second
    ''' arrowhead.
    ''' </summary>
    Function AddLinearForeshortened(name As String, textOrigin As LinearDimensionTextPositionSpec, intentOne As GeometryIntent, intentTwo As GeometryIntent, Optional hideSecondArrowHead As Boolean = False, Optional dimensionStyle As Inventor.DimensionStyle = Nothing, Optional layer As Inventor.Layer = Nothing) As IManagedLinearGeneralDimension
    ''' <summary>
    ''' Takes a single intent and returns the diameter wrapper; singleDimensionLine defaults to
    ''' True, while arrowheads inside and leader from center both default to False.
    ''' </summary>
    Function AddDiameter(name As String, textOrigin As DiameterDimensionTextPositionSpec, intent As GeometryIntent, Optional arrowHeadsInside As Boolean = False, Optional leaderFromCenter As Boolean = False, Optional singleDimensionLine As Boolean = True, Optional dimensionStyle As Inventor.DimensionStyle = Nothing, Optional layer As Inventor.Layer = Nothing) As IManagedDiameterGeneralDimension
    ''' <summary>
    ''' Takes a single intent and returns the radius wrapper; jogged defaults to False.
    ''' </summary>
    Function AddRadius(name As String, textOrigin As RadiusDimensionTextPositionSpec, intent As GeometryIntent, Optional arrowHeadsInside As Boolean = False, Optional leaderFromCenter As Boolean = False, Optional jogged As Boolean = False, Optional dimensionStyle As Inventor.DimensionStyle = Nothing, Optional layer As Inventor.Layer = Nothing) As IManagedRadiusGeneralDimension
    ''' <summary>
    ''' The second and third intents are optional; useQuadrant defaults to True and oppositeAngle to
    ''' False.
    ''' </summary>
    Function AddAngular(name As String, textOrigin As AngularDimensionTextPositionSpec, intentOne As GeometryIntent, Optional intentTwo As GeometryIntent = Nothing, Optional intentThree As GeometryIntent = Nothing, Optional arrowHeadsInside As Boolean = True, Optional useQuadrant As Boolean = True, Optional oppositeAngle As Boolean = False, Optional dimensionStyle As Inventor.DimensionStyle = Nothing, Optional layer As Inventor.Layer = Nothing) As IManagedAngularGeneralDimension
    Function AddAngularForeshortened(name As String, textOrigin As AngularDimensionTextPositionSpec, intentOne As GeometryIntent, Optional intentTwo As GeometryIntent = Nothing, Optional intentThree As GeometryIntent = Nothing, Optional hideSecondArrowhead As Boolean = False, Optional useQuadrant As Boolean = True, Optional oppositeAngle As Boolean = False, Optional dimensionStyle As Inventor.DimensionStyle = Nothing, Optional layer As Inventor.Layer = Nothing) As IManagedAngularGeneralDimension
    ''' <summary>
    ''' Takes the same intent arguments as the angular methods plus an optional virtual arc
    ''' position, but uses a linear text-position spec and returns the linear wrapper.
    ''' </summary>
    Function AddArcLengthForeshortened(name As String, textOrigin As LinearDimensionTextPositionSpec, intentOne As GeometryIntent, Optional intentTwo As GeometryIntent = Nothing, Optional intentThree As GeometryIntent = Nothing, Optional virtualArcPosition As GeometryIntent = Nothing, Optional hideSecondArrowhead As Boolean = False, Optional useQuadrant As Boolean = True, Optional oppositeAngle As Boolean = False, Optional dimensionStyle As Inventor.DimensionStyle = Nothing, Optional layer As Inventor.Layer = Nothing) As IManagedLinearGeneralDimension
End Interface

Public Interface IManagedLinearGeneralDimension
    Inherits IManagedGeneralDimension

    ReadOnly Property NativeEntity As LinearGeneralDimension
End Interface

   Public Interface IManagedRadiusGeneralDimension
	Inherits IManagedGeneralDimension

	ReadOnly Property NativeEntity As RadiusGeneralDimension
End Interface

''' <summary>
''' The base item wrapper for general dimensions; it extends the drawing-dimension wrapper and types
''' NativeEntity as GeneralDimension.
''' </summary>
Public Interface IManagedGeneralDimension
    Inherits IManagedDrawingDimension

    ReadOnly Property NativeEntity As GeneralDimension
End Interface
