' Declares the general, leader and hole/thread note wrappers and their collections. Each item
' wrapper redeclares NativeEntity with its specific native note type. Each collection declares
' TryGetItem, which reports success as a Boolean and hands back the wrapper through a ByRef
' argument. Only the leader and hole/thread collections declare Add.
Imports Inventor
Imports Autodesk.iLogic.Types

Public Interface IManagedGeneralNote
    Inherits IManagedDrawingNote

    ReadOnly Property NativeEntity As GeneralNote
End Interface
Public Interface IManagedGeneralNotes
       Inherits IManagedCollectionWrapper(Of GeneralNotes, IManagedGeneralNote, GeneralNote)


       Function TryGetItem(name As String, ByRef generalNote As IManagedGeneralNote) As Boolean

   End Interface

   Public Interface IManagedHoleThreadNote
       Inherits IManagedDrawingNote

    ReadOnly Property NativeEntity As HoleThreadNote
End Interface
Public Interface IManagedHoleThreadNotes
       Inherits IManagedCollectionWrapper(Of HoleThreadNotes, IManagedHoleThreadNote, HoleThreadNote)

       ''' <summary>
       ''' The position is a diameter-style text spec, the edge is untyped Object, and the style
       ''' defaults to Nothing; linearDiameterType defaults to False.
       ''' </summary>
       Function Add(name As String, position As DiameterDimensionTextPositionSpec, holeOrThreadEdge As Object, Optional linearDiameterType As Boolean = False, Optional dimensionStyle As Object = Nothing) As IManagedHoleThreadNote
       Function TryGetItem(name As String, ByRef note As IManagedHoleThreadNote) As Boolean

   End Interface

   Public Interface IManagedLeaderNote
       Inherits IManagedDrawingNote

    ReadOnly Property NativeEntity As LeaderNote
End Interface
Public Interface IManagedLeaderNotes
       Inherits IManagedCollectionWrapper(Of LeaderNotes, IManagedLeaderNote, LeaderNote)

       ''' <summary>
       ''' The leader path is a sequence of DocumentUnitsPoint2d, which a view's SheetPoint can
       ''' produce, and the note is attached through a GeometryIntent and carries formattedText.
       ''' </summary>
       Function Add(name As String, leaderPoints As IEnumerable(Of DocumentUnitsPoint2d), attachTo As GeometryIntent, formattedText As String, Optional dimensionStyle As Object = Nothing) As IManagedLeaderNote
       Function TryGetItem(name As String, ByRef leaderNote As IManagedLeaderNote) As Boolean

   End Interface
