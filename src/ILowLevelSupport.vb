Imports System.ComponentModel
Imports Inventor
Imports Autodesk.iLogic.Types

''' <summary>
''' Provide low-level interface to Inventor and internal rule subsystem.
''' </summary>
Public Interface ILowLevelSupport

    ''' <summary>Gets the native Inventor application.</summary>
    ReadOnly Property Application() As Inventor.Application

    ''' <summary>Gets the native Inventor server.</summary>
    ReadOnly Property InventorServer() As Inventor.InventorServerObject

    ''' <summary>The document that owns this rule.</summary>
    ReadOnly Property RuleDocument() As Document

    ''' <summary>The name of the currently executing rule.</summary>
    ReadOnly Property RuleName() As String

    ''' <summary>The full path and file name of the currently executing rule.</summary>
    ReadOnly Property RuleFullFileName() As String

    ''' <summary>Gets the iLogic automation object.</summary>
    ReadOnly Property Automation() As IiLogicAutomation

    ''' <summary>Provides direct legacy access to the Inventor application. Recommended to use Application instead.</summary>
    ReadOnly Property InventorWindow As Object

    ''' <summary>Sets the member edit scope of any re-opened document.</summary>
    ''' <value>A MemberEditScopeEnum value.</value>
    WriteOnly Property MemberEditScope As MemberEditScopeEnum

    ''' <summary>Updates document.</summary>
    ''' <remarks>Equivalent to pushing the Update button in the toolbar.</remarks>
    Sub DocumentUpdate()

    ''' <summary>Updates document.</summary>
    ''' <remarks>Equivalent to pushing the Update button in the toolbar.</remarks>
    ''' <param name="updateView">When set to True, also updates the model representation of assemblies 
    ''' and drawings from current values of Occurrence View or Design View.</param>
    Sub DocumentUpdate(updateView As Boolean)

    ''' <summary>Gets or sets whether to automatically update the open document at the end of the rule.</summary>
    ''' <value>True if the document is updated automatically, False otherwise. The default value is True.</value>
    ''' <remarks>Useful when false to turn this off for applications that involve several intermediate updates.</remarks>
    Property UpdateWhenDone As Boolean

    ''' <summary>Checks file parameters.</summary>
    ''' <param name="docName">The name of the document to check. Can be full name of the model occurrence for a component model, or an empty string.</param>
    ''' <remarks>Equivalent to checking the check box for a file in the toolbar.</remarks>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Sub CheckParameters(docName As String)

    ''' <summary>Controls the Inventor view.</summary>
    ''' <param name="extentsOption">A ViewCameraExtents enum to specify how the view should fit the screen. With None setting, the view will move to the pre-save position as specified by the eyePoint, targetPoint, and upVector parameters.</param>
    ''' <param name="eyePoint">View target position - in document units.</param>
    ''' <param name="targetPoint">The location in the 3D environment the eye will be looking at - in document units.</param>
    ''' <param name="upVector">Represents the "up" direction for the view.</param>
    ''' <param name="extents">Four numbers defining the screen area that should be visible upon view change, in the following order (minX, minY, maxX, maxY) - in document units. Can be Null.</param>
    Sub SetViewCamera(extentsOption As ViewCameraOption, eyePoint As Double(), targetPoint As Double(), upVector As Double(), extents As Double())

    ''' <summary>Runs macros.</summary>
    ''' <param name="projectName">The IProject object name, in which the macro is defined. Name is not case-sensitive.</param>
    ''' <param name="componentName">Name of the document. It can be the full name of a component in the assembly. Name is not case-sensitive. Can be empty string "", in which case the currently open document will be used, else the document needs to be open.</param>
    ''' <param name="macroName">Name of the macro method to be executed. Name is not case-sensitive.</param>
    ''' <param name="args">A list of the arguments to pass to the macro.</param>
    ''' <returns>A list of all the items that are returned from the macro.</returns>
    Function RunMacro(projectName As String, componentName As String, macroName As String, ParamArray args As Object()) As Object

    ''' <summary>
    ''' Executes an iLogic rule in the current document.
    ''' </summary>
    ''' <param name="ruleName">Name of the rule to be executed.</param>
    ''' <returns>An integer value that represents the success of the rule run. Success if return value is 0.</returns>
    Function RunRule(ruleName As String) As Integer

    ''' <summary>
    ''' Executes iLogic rules. Any number of rules can be executed using one or more invocations of this method.
    ''' </summary>
    ''' <param name="componentOrDocName">The occurrence name of the component model that contains the rules. Can be empty string "", in which case the currently open document will be used, else the document needs to be open.</param>
    ''' <param name="ruleName">Name of the rule to be executed.</param>
    ''' <returns>An integer value that represents the success of the rule run. Success if return value is 0.</returns>
    Function RunRule(componentOrDocName As Object, ruleName As String) As Integer

    ''' <summary>
    ''' Executes iLogic rules contained in an external file.
    ''' </summary>
    ''' <param name="ruleName">Name of the rule to be executed.</param>
    ''' <returns>An integer value that represents the success of the rule run. Success if return value is 0.</returns>
    Function RunExternalRule(ruleName As String) As Integer

    ''' <summary>
    ''' Executes an iLogic rule in the current document with arguments.
    ''' </summary>
    ''' <param name="ruleName">Name of the rule to be executed.</param>
    ''' <param name="ruleArguments">Name value pairs that will be passed into the rule.</param>
    ''' <returns>An integer value that represents the success of the rule run. Success if return value is 0.</returns>
    Function RunRule(ruleName As String, ruleArguments As NameValueMap) As Integer

    ''' <summary>
    ''' Executes iLogic rules with arguments. Any number of rules can be executed using one or more invocations of this method.
    ''' </summary>
    ''' <param name="componentOrDocName">The occurrence name of the component model that contains the rules. Can be empty string "", in which case the currently open document will be used, else the document needs to be open.</param>
    ''' <param name="ruleName">Name of the rule to be executed.</param>
    ''' <param name="ruleArguments">Name value pairs that will be passed into the rule. 
    ''' The name is the name of the rule argument and the corresponding value is the value of the rule argument.
    ''' These values will be created as constants in the rule.</param>
    ''' <returns>
    ''' An integer value that represents the success of the rule run. Success if return value is 0.
    ''' </returns>
    ''' <remarks>The SDK Samples have an example of how to run rules with input arguments from an external Windows application.  Open the following code file using Visual Studio or Visual Studio Express:  {Inventor install path}Inventor 2010\SDK\VBSamples\DotNetSamples.sln In the RunRuleFromExternalApp project the code file RunRuleFromApplication.vb uses the RunRule method within this class.</remarks>
    Function RunRule(componentOrDocName As Object, ruleName As String, ruleArguments As NameValueMap) As Integer

    ''' <summary>Executes iLogic rules contained in an external file. This method takes arguments, which are defined inside the specified rule.</summary>
    ''' <param name="ruleName">Name of the rule to be executed.</param>
    ''' <param name="ruleArguments">Name value pairs that will be passed into the rule. 
    ''' The name is the name of the rule argument and the corresponding value is the value of the rule argument.
    ''' These values will be created as constants in the rule.</param>
    ''' <returns>
    ''' An integer value that represents the success of the rule run. Success if return value is 0.
    ''' </returns>
    ''' <remarks>The SDK Samples have an example of how to run rules with input arguments from an external Windows application.  Open the following code file using Visual Studio or Visual Studio Express:  {Inventor install path}Inventor 2010\SDK\VBSamples\DotNetSamples.sln In the RunRuleFromExternalApp project the code file RunRuleFromApplication.vb uses the RunRule method within this class.</remarks>
    Function RunExternalRule(ruleName As String, ruleArguments As NameValueMap) As Integer

    ''' <summary>
    ''' When a rule is run from an external application in a machine that has never run the rule before, it can take a very long time to compile.
    ''' This method can be used to obtain the rule DLL assembly name, which can than be used to add it to the GAC.
    ''' </summary>
    ''' <param name="ruleName">Name of the rule.</param>
    ''' <returns>The rule assembly name.</returns>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Function GetRuleDllAssemblyName(ruleName As String) As String

    ''' <summary>
    ''' Creates an IStandardObjectProvider for the given document. The document is passed in
    ''' rather than taken from RuleDocument, so a rule can get a provider for a document other
    ''' than the one that owns the rule.
    ''' </summary>
    Function CreateObjectProvider(document As Document) As IStandardObjectProvider

End Interface
