' Declares the notes collection wrapper, split into general, leader and hole/thread
' sub-collections, and the per-item note wrapper.
Imports Inventor
Imports Autodesk.iLogic.Types

Public Interface IManagedDrawingNotes
	Inherits IManagedCollectionWrapper(Of DrawingNotes, IManagedDrawingNote, DrawingNote)
	ReadOnly Property GeneralNotes As IManagedGeneralNotes
	ReadOnly Property LeaderNotes As IManagedLeaderNotes
       ReadOnly Property HoleThreadNotes As IManagedHoleThreadNotes

   End Interface

Public Interface IManagedDrawingNote
	Inherits IManagedItem(Of DrawingNote)
End Interface
