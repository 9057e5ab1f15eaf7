Imports Inventor
Imports System.ComponentModel
''' <summary>
''' Most members take the target Document explicitly. Run methods return Integer.
''' </summary>
Public Interface IiLogicAutomation
	''' <summary>
	''' Get the Major version of the object model which is changed only when breaking changes happen
	''' </summary>
	ReadOnly Property InternalVersionMajor() As Integer

	''' <summary>
	''' Get the Minor version of the object model which is changed each time non-breaking changes is added to the object model
	''' </summary>
	ReadOnly Property InternalVersionMinor() As Integer

	''' <summary>
	''' Use to determine if execution is happening from outside iLogic IDE or not
	''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)>
	Property CallingFromOutside() As Boolean


	''' <summary>
	''' Set the status of RulesEnabled globally.
	''' </summary>
	''' <remarks>Turning this property to 'False' will cause all rules to stop running regardless of their status. The default value is 'True'.</remarks>
	Property RulesEnabled() As Boolean

	''' <summary>
	''' Set the status of event-based rules globally.
	''' </summary>
	''' <remarks>Turning this property to 'False' will cause all event-based rules to stop running regardless of their status. The default value is 'True'.</remarks>
	Property RulesOnEventsEnabled() As Boolean

	''' <summary>AddRule routine for adding rules using the API. This routine adds a rule to the document.</summary>
	''' <param name="doc"></param>
	''' <param name="ruleName">Sets the name of rule. Must be unique.</param>
	''' <param name="ruleText">Rule code</param>
	''' <remarks></remarks>
	Function AddRule(ByVal doc As Document, ByVal ruleName As String, ByVal ruleText As String) As iLogicRule

	''' <summary>DeleteRule routine for deleting rules from document. </summary>
	''' <param name="doc"></param>
	''' <param name="ruleName">Sets the name of rule. Must be unique.</param>
	''' <remarks></remarks>
	Function DeleteRule(ByVal doc As Document, ByVal ruleName As String) As Integer

	''' <summary>
	''' Run a rule in a specific document
	''' </summary>
	''' <param name="doc"></param>
	''' <param name="ruleName">the machine name of rule</param>
	''' <remarks></remarks>
	Function RunRule(ByVal doc As Document, ByVal ruleName As String) As Integer

	''' <summary>
	''' Run an external rule
	''' </summary>
	''' <param name="doc"></param>
	''' <param name="ruleName">the machine name of rule</param>
	''' <remarks></remarks>
	Function RunExternalRule(ByVal doc As Document, ByVal ruleName As String) As Integer

	''' <summary>
	''' Run a rule in its native document object
	''' </summary>
	''' <param name="rule"></param>
	''' <remarks></remarks>
	Function RunRuleDirect(ByVal rule As iLogicRule) As Integer

	''' <summary>
	''' Run Rule with its arguments in a specific document
	''' </summary>
	''' <param name="doc"></param>
	''' <param name="ruleName">the machine name of rule</param>
	''' <param name="ruleArguments"></param>
	''' <remarks></remarks>
	Function RunRuleWithArguments(ByVal doc As Document, ByVal ruleName As String, ByVal ruleArguments As NameValueMap) As Integer
	
	''' <summary>
	''' Run external Rule with its arguments in a specific document
	''' </summary>
	''' <param name="doc"></param>
	''' <param name="ruleName">the machine name of rule</param>
	''' <param name="ruleArguments"></param>
	''' <remarks></remarks>
	Function RunExternalRuleWithArguments(ByVal doc As Document, ByVal ruleName As String, ByVal ruleArguments As NameValueMap) As Integer
	
	''' <summary>
	''' Run a rule with its arguments in its native document object
	''' </summary>
	''' <param name="rule"></param>
	''' <param name="ruleArguments"></param>
	''' <remarks></remarks>
	Function RunRuleDirectWithArguments(ByVal rule As iLogicRule, ByVal ruleArguments As NameValueMap) As Integer

	''' <summary>
	''' set/get param value regardless of share status
	''' </summary>
	''' <param name="doc"></param>
	''' <param name="paramName"></param>
	''' <remarks></remarks>
	Default Property ParamValue(ByVal doc As Inventor.Document, ByVal paramName As String) As Object

	''' <summary>
	''' set/get param value in Component regardless of share status
	''' </summary>
	''' <param name="doc"></param>
	'''<param name="componentOrDocName">component name</param>
	''' <param name="paramName"></param>
	''' <value></value>
	''' <remarks></remarks>
	Property ParamValueInComponent(ByVal doc As Inventor.Document, componentOrDocName As String, ByVal paramName As String) As Object

	''' <summary>set/get param value directly from param object</summary>
	Property ParamValueDirect(ByVal param As iLogicParameter) As Object

	''' <summary>
	''' get an enumerator of iLogicRules in a specific document
	''' </summary>
	''' <param name="doc"></param>
	''' <remarks></remarks>
	ReadOnly Property Rules(ByVal doc As Document) As System.Collections.IEnumerable

	''' <summary>
	''' Returns the iLogicRule itself, which RunRuleDirect and RunRuleDirectWithArguments
	''' accept.
	''' </summary>
	Function GetRule(ByVal doc As Document, ByVal ruleName As String) As iLogicRule

	''' <summary>
	''' get an enumerator of iLogicParams in a specific document
	''' </summary>
	''' <param name="doc"></param>
	''' <remarks></remarks>
	ReadOnly Property Params(ByVal doc As Document) As System.Collections.IEnumerable

	''' <summary>
	''' Get a particular parameter from its param name and document name
	''' </summary>
	''' <param name="paramName">Parameter name</param>
	''' <param name="doc">document name</param>
	''' <remarks></remarks>
	<EditorBrowsable(EditorBrowsableState.Never)>
	Function GetParam(ByVal doc As Document, ByVal paramName As String) As iLogicParameter

	'multiValue
	Sub MultiValueSetValueOptions(ByVal doSetValue As Boolean, Optional ByVal DefaultIndex As Integer = 0, Optional NumericCompare As String = "Close")
	''' <summary>
	''' Reads and writes a parameter's value list as a String array, keyed on document and
	''' parameter name.
	''' </summary>
	Property ParamMultiValues(ByVal doc As Inventor.Document, ByVal paramName As String) As String()
	''' <summary>
	''' Same as ParamMultiValues, but keyed on an Inventor.Parameter object.
	''' </summary>
	Property InventorParamMultiValues(ByVal param As Inventor.Parameter) As String()

	'meta
	''' <summary>
	''' Delete all iLogic internal class created in document without saving
	''' </summary>
	''' <param name="doc"></param>
	Sub DeleteAllRules(doc As Document)

	''' <summary>
	''' Delete rules in the document without saving
	''' </summary>
	''' <param name="doc"></param>
	Sub DeleteAllRulesInDocument(doc As Document)

	'''<summary>
	'''  Deletes all other iLogic objects (forms etc.).
       ''' </summary>
	<EditorBrowsable(EditorBrowsableState.Never)>
	Sub DeleteAlliLogicObjects(doc As Document)

	''' <summary>
	''' saveOption defaults to XmlSaveOption.All. Save and load both return Integer and take the
	''' same file name argument.
	''' </summary>
	Function ParametersXmlSave(doc As Document, ByVal xmlFileName As String, Optional ByVal saveOption As XmlSaveOption = XmlSaveOption.All) As Integer
	Function ParametersXmlLoad(doc As Document, ByVal xmlFileName As String) As Integer

	''' <summary>
	''' Entering and leaving are separate calls, and InDelayedRuleRunningMode reports the state
	''' between them.
	''' </summary>
	Sub EnterDelayedRuleRunningMode()
	ReadOnly Property InDelayedRuleRunningMode() As Boolean
	''' <summary>
	''' RunRules defaults to True.
	''' </summary>
	Sub ExitDelayedRuleRunningMode(Optional ByVal RunRules As Boolean = True)

	ReadOnly Property FileOptions() As iLogicFileOptions

	''' <summary>
	''' Set or get SilentOperation status globally.
	''' </summary>
	Property SilentOperation() As Boolean

	''' <summary>
	''' Read-only. Callers use the returned object but cannot replace it.
	''' </summary>
	ReadOnly Property RuleExceptionsLog() As ExceptionsLog
	ReadOnly Property LogControl() As LogControl

	''' <summary>
	''' Named entities are fetched per document.
	''' </summary>
	Function GetNamedEntities(ByVal document As Document) As NamedEntities

	''' <summary>
	''' Running order is read and set per document through this pair.
	''' </summary>
	Function GetRuleRunningOrderOption(ByVal document As Document) As RuleRunningOrder
	Sub SetRuleRunningOrderOption(ByVal document As Document, ByVal order As RuleRunningOrder)

	''' <summary>
	''' ExcelEngine is settable.
	''' </summary>
	Property ExcelEngine() As ExcelEngine

End Interface
