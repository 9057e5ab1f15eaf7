' Declares the drawing-view wrapper, whose methods turn named model geometry into GeometryIntent
' values, the type taken by dimension and leader-note Add methods. Each lookup comes in two
' overloads, one with a ComponentArgument and one without. Every lookup accepts an optional point
' intent and a CurveChoiceSpec near-point.
Imports Inventor
Imports Autodesk.iLogic.Types

Public Interface IManagedDrawingView
	Inherits IManagedItem(Of Inventor.DrawingView), ICadDrawingView

       ReadOnly Property Name As String

#Region "Geometry Intent routines"

       ''' <summary>
       ''' intent defaults to Nothing, which for a VB enum parameter is the enum's default value,
       ''' and nearPoint defaults to Nothing.
       ''' </summary>
       Function GetIntent(component As ComponentArgument, entityName As String, Optional intent As PointIntentEnum = Nothing, Optional nearPoint As CurveChoiceSpec = Nothing) As GeometryIntent

       Function GetIntent(entityName As String, Optional intent As PointIntentEnum = Nothing, Optional nearPoint As CurveChoiceSpec = Nothing) As GeometryIntent

       ''' <summary>
       ''' Takes the same parameters as GetIntent, so a call can switch between the two names
       ''' without changing its arguments.
       ''' </summary>
       Function GetIntentOrDefault(component As ComponentArgument, entityName As String, Optional intent As PointIntentEnum = Nothing, Optional nearPoint As CurveChoiceSpec = Nothing) As GeometryIntent

       Function GetIntentOrDefault(entityName As String, Optional intent As PointIntentEnum = Nothing, Optional nearPoint As CurveChoiceSpec = Nothing) As GeometryIntent

#End Region

#Region "GetFeatureFaceIntent"

       ''' <summary>
       ''' Picks a face of a named feature through a FaceIndexArgument instead of naming an entity
       ''' directly.
       ''' </summary>
       Function GetFeatureFaceIntent(component As ComponentArgument, featureName As String, faceIndex As FaceIndexArgument, Optional intent As PointIntentEnum = Nothing, Optional nearPoint As CurveChoiceSpec = Nothing) As GeometryIntent

       Function GetFeatureFaceIntent(featureName As String, faceIndex As FaceIndexArgument, Optional intent As PointIntentEnum = Nothing, Optional nearPoint As CurveChoiceSpec = Nothing) As GeometryIntent

#End Region

#Region "PatternFaceIntent"

       ''' <summary>
       ''' Adds a PatternFeatureIndexArgument that selects the pattern occurrence, which comes
       ''' before the face index.
       ''' </summary>
       Function GetPatternFaceIntent(component As ComponentArgument, featureName As String, occurrenceIndex As PatternFeatureIndexArgument, faceIndex As FaceIndexArgument, Optional intent As PointIntentEnum = Nothing, Optional nearPoint As CurveChoiceSpec = Nothing) As GeometryIntent

       Function GetPatternFaceIntent(featureName As String, occurrenceIndex As PatternFeatureIndexArgument, faceIndex As FaceIndexArgument, Optional intent As PointIntentEnum = Nothing, Optional nearPoint As CurveChoiceSpec = Nothing) As GeometryIntent

#End Region

#Region "DrawingView methods"

       ''' <summary>
       ''' Builds a DocumentUnitsPoint2d from two doubles; leader-note Add takes a sequence of such
       ''' points.
       ''' </summary>
       Function SheetPoint(x As Double, y As Double) As DocumentUnitsPoint2d
       ''' <summary>
       ''' Combines a named entity with x and y direction components to yield a
       ''' LinearDimensionTextReference.
       ''' </summary>
       Function GetTextPlacementReference(component As ComponentArgument, entityName As String, xDirection As Double, yDirection As Double) As LinearDimensionTextReference

#End Region

   End Interface

Public Interface IManagedDrawingViews
	Inherits IManagedCollectionWrapper(Of DrawingViews, IManagedDrawingView, DrawingView)
End Interface
