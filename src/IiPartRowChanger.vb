Imports System.ComponentModel

''' <summary>
''' Serves both iPart and iAssembly. componentName is Object throughout, so an occurrence, a
''' name or a full file name can be passed, as the ChangeRow doc comment lists.
''' </summary>
Public Interface IiPartRowChanger

	''' <summary>
	''' Get/set the tolerance for sizes matching, the default is 0.0000001.
	''' </summary>
	Property Tolerance() As Double

	''' <summary>
	''' Change to the specified size row on a referenced component of a part document.
	''' </summary>
	''' <param name="componentName">The sub part to change.
	''' This value can be an instance of the "ComponentOccurrence" object, a string of the sub part name in the assembly level, or a string of the full file name of the sub part document.</param>
	''' <param name="rowSpec">The row specifier, it can be a column name, or an expression of "Row>n".</param>
	''' <param name="customInput">Values to be passed to the custom iPart factory.</param>
	Sub ChangeRow(ByVal componentName As Object, ByVal rowSpec As Object, ByVal ParamArray customInput() As Object)


	''' <summary>
	''' Hidden from the editor. Takes exactly two triples of parameter, operator and value,
	''' while FindRow takes any number through sizeArgs.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)>
	Sub ChangeRowByTwoSizes(ByVal componentName As Object,
		ByVal paramName1 As String, ByVal op1 As String,
			ByVal paramVal1 As Double, ByVal paramName2 As String,
				ByVal op2 As String, ByVal paramVal2 As Double)

	''' <summary>
	''' Find the row in the table matches to the specified size parameters.
	''' </summary>
	''' <param name="componentName">
	''' The component of iPart/iAssembly</param>
	''' <param name="sizeArgs">One or more size parameter names and/or comparison operators and/or values</param>
	''' <returns>If the row is found, the row number is returned; otherwise 0 is returned.</returns>
	Function FindRow(ByVal componentName As Object, ByVal ParamArray sizeArgs() As Object) As Integer

	''' <summary>
	''' Takes the component like FindRow and ChangeRow. RowName below returns the current row's
	''' name instead of its number.
	''' </summary>
	Function RowNumber(ByVal componentName As Object) As Integer

	''' <summary>
	''' Get current row string value of a column name
	''' </summary>
	''' <param name="columnName">the name of column</param>
	''' <returns></returns>
	Function CurrentRowStringValue(ByVal columnName As String) As String

	''' <summary>
	''' Get current row double value of a column name
	''' </summary>
	''' <param name="columnName">the name of column</param>
	''' <returns></returns>
	Function CurrentRowValue(ByVal columnName As String) As Double

	''' <summary>
	''' Return the name of current row
	''' </summary>
	''' <param name="componentName"></param>
	''' <returns></returns>
	Function RowName(ByVal componentName As Object) As String

	''' <summary>
	''' Hidden from the editor. Returns a non-generic IEnumerable, so items come back as Object.
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)>
	Function Members(ByVal componentName As Object) As System.Collections.IEnumerable

End Interface
