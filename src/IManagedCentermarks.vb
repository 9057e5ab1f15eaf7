' Declares a managed collection over the native Centermarks with three Add methods, each creating
' a named centermark and returning its IManagedCentermark wrapper.
Imports Inventor

Public Interface IManagedCentermarks
    Inherits IManagedCollectionWrapper(Of Centermarks, IManagedCentermark, Centermark)

    ''' <summary>
    ''' Placed on a geometry intent, and extension lines and punch-center placement both default to
    ''' True.
    ''' </summary>
    Function Add(name As String, intent As GeometryIntent, Optional extensionLinesVisible As Boolean = True, Optional atPunchCenter As Boolean = True, Optional centermarkStyle As CentermarkStyle = Nothing, Optional layer As Layer = Nothing) As IManagedCentermark
    ''' <summary>
    ''' Needs only the drawing view, with no entity to place on.
    ''' </summary>
    Function AddByCenterOfGravity(name As String, drawingView As DrawingView, Optional centermarkStyle As CentermarkStyle = Nothing, Optional layer As Layer = Nothing) As IManagedCentermark
    Function AddByWorkFeature(name As String, workFeature As Object, drawingView As DrawingView, Optional centermarkStyle As CentermarkStyle = Nothing, Optional layer As Layer = Nothing) As IManagedCentermark
End Interface

Public Interface IManagedCentermark
    Inherits IManagedItem(Of Centermark)
End Interface
