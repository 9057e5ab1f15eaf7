' Declares a managed collection over the native Balloons whose items come back as IManagedBalloon
' wrappers, found by name or mapped from a native Balloon.
Imports System.Collections.Generic
Imports Autodesk.iLogic.Types

Public Interface IManagedBalloons
    Inherits IManagedCollectionWrapper(Of Inventor.Balloons, IManagedBalloon, Inventor.Balloon)

    Sub SetPartsListOptions(partsListOptions As BalloonPartsListOptions)

    ''' <summary>
    ''' The leader points are in document units, and style, layer and virtual component default to
    ''' Nothing.
    ''' </summary>
    Function Add(name As String, leaderPoints As IEnumerable(Of DocumentUnitsPoint2d), intent As Inventor.GeometryIntent, Optional virtualComponent As Object = Nothing, Optional balloonStyle As Inventor.BalloonStyle = Nothing, Optional layer As Inventor.Layer = Nothing) As IManagedBalloon
End Interface

Public Interface IManagedBalloon
    Inherits IManagedItem(Of Inventor.Balloon)
End Interface
