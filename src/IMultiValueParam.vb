Imports System.ComponentModel

''' <summary>
''' Property-Method calls for MultiValues
''' </summary>
Public Interface IMultiValueParam

	''' <summary>
	''' Set MultiValues, similar to VBA, params modifier allow to call this with comma separated items
	''' </summary>
	''' <param name="parameterName">Name of parameter</param>
	''' <param name="args">one or more values as comma separated list of items</param>
	Sub SetList(ByVal parameterName As String, ByVal ParamArray args() As Object)

       ''' <summary>
       ''' Only for quick translation
       ''' </summary>
       ''' <param name="compoName"></param>
       ''' <param name="paramName"></param>
       ''' <param name="args"></param>
	<EditorBrowsable(EditorBrowsableState.Never)>
	Sub SetListInCompo(ByVal compoName As Object, ByVal paramName As String, ByVal ParamArray args() As Object)

	''' <summary>
	''' Set MultiValues in Component
	''' </summary>
	''' <param name="compoName">component name</param>
	''' <param name="paramName">parameter name</param>
	''' <param name="args">one or more values as comma separated list of items</param>
	<EditorBrowsable(EditorBrowsableState.Never)>
	Sub SetListInComponent(ByVal compoName As Object, ByVal paramName As String, ByVal ParamArray args() As Object)


	''' <summary>
	''' returns values of param MultiValue <example>
	''' In inventor Rule multi parameter is defined as any other parameter. No need to set or get ListValue!
	''' </example>
	''' </summary>
	''' <param name="parameterName">a declared sharedParameter</param>
	''' <value>Item(0).Add("5mm")</value>
	''' <returns></returns>
	''' <remarks></remarks>
	Default Property List(ByVal parameterName As String) As IList

	''' <summary>
	''' returns values of parameter MultiValue defined in its Component  <example>
	''' In inventor Rule multi parameter is defined as any other parameter. No need to set or get ListValue!
	''' </example>
	''' </summary>
	''' <param name="componentOrDocName">"CompoOrDoc name"</param>
	''' <param name="parameterName"></param>
	''' <value></value>
	''' <returns></returns>
	Default Property List(ByVal componentOrDocName As Object, ByVal parameterName As String) As IList

	''' <summary>
	''' Get MultiValue in Component
	''' </summary>
	''' <param name="compoName">component name</param>
	''' <param name="paramName">parameter name</param>
	''' <returns></returns>
	<EditorBrowsable(EditorBrowsableState.Never)>
	Property ListInCompo(ByVal compoName As Object, ByVal paramName As String) As IList

	''' <summary>
	''' Get MultiValue in Component
	''' </summary>
	''' <param name="compoName">component name</param>
	''' <param name="paramName">parameter name</param>
	''' <returns></returns>
	<EditorBrowsable(EditorBrowsableState.Never)>
	Property ListInComponent(ByVal compoName As Object, ByVal paramName As String) As IList


	''' <summary>
	''' Find a value in a list with a comparison operator; numeric values of different types are compared within the tolerance.
	''' </summary>
	Function FindValue(ByVal valueList As ICollection, ByVal [operator] As String, ByVal value As Object, Optional ByVal tolerance As Double = 0.0000001) As Object

	''' <summary>
	''' Used to set/clear Value option of iLogic list. An item set to list will also set a parameter value by default
	'''If False the list is set but no value is set which is equivalent to setting value option in iLogic IDE
	''' </summary>
	''' <param name="doSetValue">Set or clear value option </param>
	''' <param name="DefaultIndex">Index for case doSetValue  is True. The default="0" </param>
	''' <param name="NumericCompare">"NONE", "EQL", "LT", "LE", "GT", "GE", "CLOSE". The default is "CLOSE" </param>
	Sub SetValueOptions(ByVal doSetValue As Boolean, Optional ByVal DefaultIndex As Integer = 0, Optional NumericCompare As String = "Close")


	''' <summary>
	''' When TRUE: no messageBox when Value is not found/changed (default )
	''' </summary>
	''' <value>Set to FALSE to have more messageBoxes</value>
	''' <returns></returns>
	''' <remarks></remarks>
	Property Quiet As Boolean


	''' <summary>
	''' When TRUE (default): adds call to "Update" at end of rule, causes model to update
	'''</summary>
	Property UpdateAfterChange As Boolean

End Interface
