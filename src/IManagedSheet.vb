' Declares the sheet wrapper, with views reachable as a collection or by name through the default
' property, plus the sheet's dimensions, notes, balloons, centerlines and centermarks;
' IManagedSheets wraps the native Sheets collection.
Imports Inventor
Imports Autodesk.iLogic.Types

Public Interface IManagedSheet
	Inherits IManagedItem(Of Sheet), ICadDrawingSheet
	
	ReadOnly Property DrawingViews As IManagedDrawingViews
	Default ReadOnly Property View(viewName As String) As IManagedDrawingView
	ReadOnly Property DrawingDimensions As IManagedDrawingDimensions
	ReadOnly Property DrawingNotes As IManagedDrawingNotes
	ReadOnly Property Balloons As IManagedBalloons
	ReadOnly Property Centerlines As IManagedCenterlines
	ReadOnly Property Centermarks As IManagedCentermarks
	
	ReadOnly Property Name As String
End Interface

Public Interface IManagedSheets
	Inherits IManagedCollectionWrapper(Of Sheets, IManagedSheet, Sheet)
End Interface
