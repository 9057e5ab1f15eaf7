Imports System.ComponentModel
Imports Inventor

''' <summary>
''' Parameter access for rules. Most members come in pairs: one takes a single "DocName :
''' ParamName" string, and the other takes the component or document and the parameter name
''' separately.
''' </summary>
Public Interface IParamDynamic
#Disable Warning BC42316 ' XML-Kommentar kann nicht analysiert werden: Erwarteter Text angetroffen
	''' <summary>
	''' get/set parameter value without a need to wrap
	''' </summary>
	''' <param name="docAndParamName">full parameter path name: read only ("DocName : ParamName")</param>
	''' <value>4 mm</value>
	''' <returns>value as object, convert via CDbl, CBool, CStr</returns>
	Default Property Value(ByVal docAndParamName As String) As Object

	''' <summary>
	''' get/set Value of parameter in Component
	''' </summary>
	''' <param name="componentOrDocName">component name</param>
	''' <param name="paramName">parameter name</param>
	''' <value>4 mm</value>
	''' <returns>value as object, convert via CDbl, CBool, CStr</returns>
	Default Property Value(ByVal componentOrDocName As Object, ByVal paramName As String) As Object

	''' <summary>
	''' Get Parameter value & unit as a DoubleForEquals object This object has a value property, which is the current value of the parameter And stays in sync With the parameter value (when it changes it automatically updates the value property). DoubleForEquals also overrides
	''' </summary>
	''' <param name="docAndParamName">full parameter path name: read only ("DocName : ParamName")</param>
	''' <returns>
	''' </returns>
	ReadOnly Property ValueForEquals(ByVal docAndParamName As String) As DoubleForEquals

	''' <summary>
	''' Get Parameter value & unit in Component as a DoubleForEquals object <remarks>
	''' This object has a value property, which is the current value of the parameter and stays in sync 
	''' with the parameter value (when it changes it automatically updates the value property).
	''' DoubleForEquals also overrides "=", so two DoubleForEquals objects can be compared to each other directly.
	''' </remarks>
	''' </summary>
	''' <param name="componentOrDocName">component name</param>
	''' <param name="paramName">parameter name</param>
	''' <returns>DoubleForEquals</returns>
	ReadOnly Property ValueForEquals(ByVal componentOrDocName As Object, ByVal paramName As String) As DoubleForEquals

	''' <summary>
	''' Get Parameter in docName as Inventor.Parameter object only to set properties.
	''' </summary>
	''' <param name="docAndParamName">full parameter path name: read only ("DocName : ParamName")</param>
	''' <returns>get Inventor.Parameter object</returns>
	ReadOnly Property Param(ByVal docAndParamName As String) As Parameter

	''' <summary>
	''' Get Parameter in Component as Inventor.Parameter object only to set properties.
	''' </summary>
	''' <param name="componentOrDocName">component name: read only</param>
	''' <param name="paramName">parameter name: read only</param>
	''' <returns> Inventor.Parameter</returns>
	ReadOnly Property Param(ByVal componentOrDocName As Object, ByVal paramName As String) As Parameter


	''' <summary>
	''' Get Parameter in docName as iLogicParameter object
	''' </summary>
	''' <param name="docAndParamName">full parameter path name: read only ("DocName : ParamName")</param>
	''' <returns>iLogicParameter object</returns>
	<EditorBrowsable(EditorBrowsableState.Never)>
	ReadOnly Property iLogicParam(ByVal docAndParamName As String) As iLogicParameter

	''' <summary>
	''' Get Parameter in Component as iLogicParameter object
	''' </summary>
	''' <param name="componentOrDocName">component name: read only</param>
	''' <param name="paramName">parameter name: read only</param>
	''' <returns>iLogicParameter object</returns>
	<EditorBrowsable(EditorBrowsableState.Never)>
	ReadOnly Property iLogicParam(ByVal componentOrDocName As Object, ByVal paramName As String) As iLogicParameter

	''' <summary>
	''' Get Data from its ParamName in CadModelDoc
	''' </summary>
	''' <param name="docAndParamName">full parameter path name: read only ("DocName : ParamName")</param>
	ReadOnly Property Data(ByVal docAndParamName As String) As IParameterData

	''' <summary>
	''' Get Data from its ParamName in its component
	''' </summary>
	''' <param name="componentOrDocName">component name: read only</param>
	''' <param name="paramName">parameter name: read only</param>
	ReadOnly Property Data(ByVal componentOrDocName As Object, ByVal paramName As String) As IParameterData

	''' <summary>
	''' When TRUE: no messageBox when Value is not found/changed (default )
	''' </summary>
	''' <value>Set to FALSE to have more messageBoxes</value>
	''' <returns></returns>
	''' <remarks></remarks>
	Property Quiet As Boolean

	''' <summary>
	''' When TRUE (default): adds call to "Update" at end of rule, causes model to update
	''' </summary>
	Property UpdateAfterChange As Boolean


	''' <summary>
	''' Get / set the behavior for the method in one time.
	''' </summary>
	WriteOnly Property MemberEditScope As Inventor.MemberEditScopeEnum
#Enable Warning BC42316 ' XML-Kommentar kann nicht analysiert werden: Erwarteter Text angetroffen
End Interface
