Imports Inventor
Imports System.ComponentModel

''' <summary>
''' Hidden from the editor. It supplies through Get methods the services that
''' IStandardObjectProvider exposes as properties, plus compile and run support.
''' </summary>
<EditorBrowsable(EditorBrowsableState.Never)>
Public Interface IRulesHost
	Inherits IAssetNameLanguageProvider

	''' <summary>
	''' <p>Get a param changer, which is used to manipulate parameters</p>
	''' </summary>
	''' <returns></returns>
	Function GetParamChanger() As IParamChanger

	''' <summary>
	''' <p>Get additional parameter interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetParamDynamic() As IParamDynamic

	''' <summary>
	''' <p>Get additional multi-values interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetMultiValueParam() As IMultiValueParam

	''' <summary>
	''' <p>Get additional component log interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetCadComponent() As ICadComponent

	''' <summary>
	''' <p>Get additional constraint log interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetAssemConstraint() As IAssemConstraint

	''' <summary>
	''' <p>Get additional joint log interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetAssemJoint() As IAssemJoint


	''' <summary>
	''' <p>Get additional ICadFeature interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetCadFeature() As ICadFeature

	''' <summary>
	''' <p>Get additional ICadWorkPlane interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetWorkPlane() As ICadWorkPlane

	''' <summary>
	''' <p>Get additional ICadSketch interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetCadSketch() As ICadSketch


	''' <summary>
	''' Get additional ICadBom interface
	''' </summary>
	''' <returns></returns>
	Function GetCadBom() As ICadBom

	''' <summary>
	''' Get the ICadMeasure interface
	''' </summary>
	''' <returns></returns>
	Function GetMeasure() As ICadMeasure


	''' <summary>
	''' <p>Get additional properties log interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetiProperties() As IiProperties

	''' <summary>
	''' <p>Get iPart/assembly row changer</p>
	''' </summary>
	''' <returns></returns>
	Function GetiPartRowChanger() As IiPartRowChanger

	''' <summary>
	''' <p>Get iFeature row changer</p>
	''' </summary>
	''' <returns></returns>
	Function GetiFeatureRowChanger() As IiFeatureRowChanger

	''' <summary>
	''' <p>Get additional GoExcel interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetGoExcel() As IGoExcel

	''' <summary>
	''' <p>Get an instance of the SharedVariable interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetSharedVariable() As ISharedVariable

	''' <summary>
	''' <p>Get an instance of the SheetMetal interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetSheetMetal() As ISheetMetal

	''' <summary>
	''' <p>Get an instance of the LowLevelSupport interface</p>
	''' </summary>
	''' <returns></returns>
	Function GetLowLevelSupport() As ILowLevelSupport

	''' <summary>
	''' <p>Get iLogicForm object</p>
	''' </summary>
	''' <returns></returns>
	Function GetiLogicForm() As IiLogicForm

	''' <summary>
	''' Get the ruleArguments collection
	''' </summary>
	''' <returns></returns>
	Function GetRuleArguments() As IRuleArguments

	''' <summary>
	''' <p>Get the assembly wrapper object </p>
	''' </summary>
	''' <returns></returns>
	Function GetManagedAssembly() As IManagedAssembly

	''' <summary>
	''' Drawing counterpart of GetManagedAssembly.
	''' </summary>
	Function GetManagedDrawing() As IManagedDrawing

	''' <summary>
	''' <p>Get the internal iLogic logger</p>
	''' </summary>
	''' <returns></returns>
       Function GetLogger() As IRuleLogger


	''' <summary>
	''' <p>Get the iLogic Vault</p>
	''' </summary>
	''' <returns></returns>
	Function GetiLogicVault() As Object

	''' <summary>
	''' <p>Get the error list for iLogic error reporting</p>
	''' </summary>
	''' <returns></returns>
	Function GetErrorList() As IErrorList

	''' <summary>
	''' Takes no arguments and returns a plain Boolean.
	''' </summary>
	Function UsesInventorDirectly() As Boolean

	Function InventorVersion() As Integer

	ReadOnly Property IsInventorServer As Boolean

	Function GetAdditionalName() As String
	Function CompileErrorDialogTitle(codeName As String) As String
	Function IsStraightVbCode() As Boolean
	ReadOnly Property CompileForBasicDebugging() As Boolean

	''' <summary>
	''' All three names are optional and default to Nothing, so any subset may be given.
	''' </summary>
	Function GetTempSourceFileName(Optional ByVal mainFileName As String = Nothing, Optional ByVal ruleName As String = Nothing, Optional ByVal ruleFileName As String = Nothing) As String

	''' <summary>
	''' Get or set the list of dlls to load for the given context (compile or run)
	''' </summary>
	''' <param name="forCompile"></param>
	''' <returns></returns>
	Default Property DllsToLoad([forCompile] As Boolean) As List(Of String)

	''' <summary>
	''' The plain and rule variants both take and return a file name string.
	''' </summary>
	Function ResolveFilename(fileName As String) As String
	Function ResolveRuleFilename(fileName As String) As String

	''' <summary>
	''' Looks up another rule by name and returns its text as a string.
	''' </summary>
	Function GetOtherRuleText(ruleName As String) As String
	''' <summary>
	''' Takes the assembly name together with one list of external rule paths and one of rule
	''' names.
	''' </summary>
	Sub RegisterDependencies(ByVal assemblyName As String, ByVal externalRulePaths As List(Of String), ByVal ruleNames As List(Of String))
       ''' <summary>
       ''' Raw assembly bytes, readable and settable.
       ''' </summary>
       Property CurrentAssemblyBytes As Byte()

	''' <summary>
	''' Line and column are mapped separately from executed positions to the user's positions.
	''' </summary>
	Function GetUserLineNum(execLineNo As Integer) As Integer
	Function GetUserColumnNum(execColumnNum As Integer) As Integer

	ReadOnly Property ShowCompilerErrors() As Boolean
	''' <summary>
	''' Errors and warnings are passed as whole strings, each with the given title.
	''' </summary>
	Sub SetCompilerMessages(ByVal errors As String, ByVal warnings As String, ByVal title As String)

	''' <summary>
	''' unsafeItems is a HashSet, so each item appears at most once. preliminaryOnly is passed
	''' through with the source id.
	''' </summary>
	Function GetLoadApproval(ByVal ruleSourceCodeId As String, unsafeItems As HashSet(Of String), preliminaryOnly As Boolean) As Boolean

	''' <summary>
	''' Set or get true to disable DoubleForEquals rules
	''' </summary>
	Property DoubleForEqualsDisabled() As Boolean

	''' <summary>
	''' Takes no arguments and returns nothing.
	''' </summary>
	Sub FinishRuleExecution()
End Interface
