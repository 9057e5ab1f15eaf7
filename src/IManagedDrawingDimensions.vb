' Declares the dimension collection wrapper, with get-only general dimensions and Arrange, and the
' per-item wrapper.
Imports Inventor
Imports Autodesk.iLogic.Types 

Public Interface IManagedDrawingDimensions
	Inherits IManagedCollectionWrapper(Of DrawingDimensions, IManagedDrawingDimension, DrawingDimension)
' These are Get-only    
    ReadOnly Property GeneralDimensions As IManagedGeneralDimensions       
       
       Sub Arrange()

End Interface

Public Interface IManagedDrawingDimension
	Inherits IManagedItem(Of DrawingDimension)
End Interface
