' Declares a managed collection over the native Centerlines with four Add methods, each creating a
' named centerline and returning it as an IManagedCenterline; they differ only in how the
' centerline is defined.
Imports System.Collections.Generic
Imports Inventor

Public Interface IManagedCenterlines
    Inherits IManagedCollectionWrapper(Of Centerlines, IManagedCenterline, Centerline)

    ''' <summary>
    ''' Runs through the given center entities, and closed defaults to False.
    ''' </summary>
    Function Add(name As String, centerEntities As IEnumerable(Of Object), Optional centermarkStyle As CentermarkStyle = Nothing, Optional layer As Layer = Nothing, Optional closed As Boolean = False) As IManagedCenterline
    ''' <summary>
    ''' Defined by two geometry intents rather than by an entity list.
    ''' </summary>
    Function AddBisector(name As String, entityOne As GeometryIntent, entityTwo As GeometryIntent, Optional centermarkStyle As CentermarkStyle = Nothing, Optional layer As Layer = Nothing) As IManagedCenterline
    Function AddByWorkFeature(name As String, workFeature As Object, drawingView As DrawingView, Optional centermarkStyle As CentermarkStyle = Nothing, Optional layer As Layer = Nothing) As IManagedCenterline
    ''' <summary>
    ''' A pattern center intent plus the entities around it.
    ''' </summary>
    Function AddCenteredPattern(name As String, patternCenter As GeometryIntent, centerEntities As IEnumerable(Of Object), Optional centermarkStyle As CentermarkStyle = Nothing, Optional layer As Layer = Nothing, Optional closed As Boolean = False) As IManagedCenterline
End Interface

Public Interface IManagedCenterline
    Inherits IManagedItem(Of Centerline)
End Interface
