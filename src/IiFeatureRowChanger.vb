Imports System.ComponentModel

''' <summary>
''' Unlike IiPartRowChanger, ChangeRow and FindRow take the feature name as a String, not an
''' Object component. rowSpec is still Object, so it can be an index or a "RowN" string.
''' </summary>
Public Interface IiFeatureRowChanger
	'
	' Summary:
	'     Get/set the tolerance for sizes matching, the default is 0.0000001.
	Property Tolerance() As Double

	''' <summary>
	'''  Found on the properties of a row table feature, select the Parameter Link tab, and select the Suppressions property.
	''' </summary>
	''' <param name="featureName">Name of the part sub-document table feature to be changed to a specified suppression row.</param>
	''' <param name="rowSpec">	Zero based index of a row in the table, the first index is Zero, Like:The second row index is 1. Optionally, a string of Row1, Row2, Row3, etc. which has the same meaning as Zero based index.</param>
	''' <remarks>Features in sub-part files can be referenced from the assembly and changed using
	''' this method. When changing the row of a referenced feature, the method must be
	''' used in the context of the assembly level "this" object. When the method is
	''' used in the context of a part at the same level as the target part, the
	''' target part should be specified in the quotes ("").
	''' </remarks>
	Sub ChangeRow(ByVal featureName As String, ByVal rowSpec As Object)

	''' <summary>
	''' Find the row in the table matches to the specified size parameters.
	''' </summary>
	''' <param name="featureName">The name of the table feature, the features in sub-part files can be referenced from the assembly level environment.</param>
	''' <param name="sizeArgs">One or more size parameter names and/or comparison operators and/or values.</param>
	''' <returns>If the row is found, the row number is returned; otherwise 0 is returned.</returns>
	''' <example></example>
	Function FindRow(ByVal featureName As String, ByVal ParamArray sizeArgs() As Object) As Integer

	''' <summary>
	''' Get current row string value of a column name.
	''' </summary>
	''' <param name="columnName">The name of the column.</param>
	''' <returns>The string value of the column's current row.</returns>
	Function CurrentRowStringValue(ByVal columnName As String) As String

	''' <summary>
	''' Get current row double value of a column name.
	''' </summary>
	''' <param name="columnName">The name of the column.</param>
	''' <returns>The double value of the column's current row.</returns>
	Function CurrentRowValue(ByVal columnName As String) As Double

	''' <summary>
	''' Hidden from the editor, and both readable and settable.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)>
	Property UseCustomMethod As Boolean

End Interface
