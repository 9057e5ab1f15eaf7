''' <summary>
''' Declares sheet-metal access: setting and reading the active style and K-factor, plus read-only
''' flat extents length, width and area.
''' </summary>
Public Interface ISheetMetal
	Sub SetActiveStyle(ByVal styleName As String, Optional ByVal kFactor As Double = 0)
	Function GetActiveStyle() As String

	Property ActiveKFactor() As Double
	ReadOnly Property FlatExtentsLength() As Double
	ReadOnly Property FlatExtentsWidth() As Double
	ReadOnly Property FlatExtentsArea() As Double
End Interface
