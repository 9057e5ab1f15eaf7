' Declares the shared contracts and enumerations for property access, entity naming, logging,
' parameters, rules and file options. The file holds no executable code, so all behavior comes
' from the types that implement these interfaces. Several members use Inventor types such as
' Point, NameValueMap and MemberEditScopeEnum, so the project must reference that library to
' compile. Most accessors are indexed properties overloaded by argument count, so callers pick an
' overload by how many arguments they pass.
Imports Microsoft.VisualBasic
Imports System

Public Interface IiProperties
    ''' <summary>
    ''' Both Expression overloads are marked Default, so an implementing instance can be indexed
    ''' directly, as obj(setName, propertyName) or obj(component, setName, propertyName). Visual
    ''' Basic allows a default property only when it takes parameters.
    ''' </summary>
    Default Property Expression(ByVal setName As String, ByVal propertyName As String) As String
    Default Property Expression(ByVal componentOrDocName As Object, ByVal setName As String, ByVal propertyName As String) As String
    Property Value(ByVal setName As String, ByVal propertyName As String) As Object
    ''' <summary>
    ''' The component-or-document argument is typed Object, not String, so this overload differs
    ''' from the two-argument Value only by argument count.
    ''' </summary>
    Property Value(ByVal componentOrDocName As Object, ByVal setName As String, ByVal propertyName As String) As Object
    Property ValueInDoc(ByVal docName As String, ByVal setName As String, ByVal propertyName As String) As Object
    Property ValueInCompo(ByVal compoName As Object, ByVal setName As String, ByVal propertyName As String) As Object
    Property ValueInComponent(ByVal compoName As Object, ByVal setName As String, ByVal propName As String) As Object
    Property InstanceValue(ByVal componentName As Object, ByVal propertyName As String) As Object
    Property InstanceExpression(ByVal componentName As Object, ByVal propertyName As String) As String
    ''' <summary>
    ''' A ReadOnly interface property makes implementers supply only a Get. The one- and
    ''' two-argument overloads follow the same pattern as CustomPropertyType below.
    ''' </summary>
    ReadOnly Property CustomPropertyExists(ByVal propertyName As String) As Boolean
    ReadOnly Property CustomPropertyExists(ByVal componentName As Object, ByVal propertyName As String) As Boolean
    ReadOnly Property CustomPropertyType(ByVal propertyName As String) As System.TypeCode
    ReadOnly Property CustomPropertyType(ByVal componentName As Object, ByVal propertyName As String) As System.TypeCode
    Property Material() As String
    Property Material(ByVal componentOrDocName As Object) As String
    Property PartColor() As String
    Property MaterialOfDoc(ByVal docName As String) As String
    Property MaterialOfCompo(ByVal compoName As Object) As String
    Property MaterialOfComponent(ByVal compoName As Object) As String
    ReadOnly Property Materials() As System.Collections.IEnumerable
    Property Mass() As Double
    Property Mass(ByVal componentOrDocName As Object) As Double
    Property Volume() As Double
    Property Volume(ByVal componentOrDocName As Object) As Double
    ReadOnly Property CenterOfGravity() As Inventor.Point
    ReadOnly Property CenterOfGravity(ByVal componentOrDocName As Object) As Inventor.Point
    ReadOnly Property Area() As Double
    ReadOnly Property Area(ByVal componentOrDocName As Object) As Double
    Property MassOfDoc(ByVal docName As String) As Double
    Property VolumeOfDoc(ByVal docName As String) As Double
    Property MassOfCompo(ByVal compoName As Object) As Double
    Property MassOfComponent(ByVal compoName As Object) As Double
    Property VolumeOfCompo(ByVal compoName As Object) As Double
    Property VolumeOfComponent(ByVal compoName As Object) As Double
    ReadOnly Property CenterOfGravityOfComponent(ByVal compoName As Object) As Inventor.Point
    ReadOnly Property AreaOfComponent(ByVal compoName As Object) As Double
    Property StylesInEnglish() As Boolean
    ''' <summary>
    ''' Because the property is WriteOnly, callers can assign a scope but can never read it back
    ''' through this interface.
    ''' </summary>
    WriteOnly Property MemberEditScope() As Inventor.MemberEditScopeEnum
End Interface

Public Interface NamedEntities
  Function NameExists(ByVal name As String) As Boolean
  ReadOnly Property Entities() As Inventor.NameValueMap
  Function FindEntity(ByVal name As String) As Object
  Function TryGetEntity(ByVal name As String) As Object
  Function GetName(ByVal entity As Object) As String
  Sub SetName(ByVal entity As Object, ByVal name As String)
  Sub DeleteName(ByVal entity As Object)
End Interface

Public Interface LogControl

  ' Summary:
  ' Delete the log after exit iLogic
  Property AutoDelete As Boolean

  ' Summary:
  ' Get Level
  Property Level As LogLevel

  ' Summary:
  ' Get Folder
  Property Folder As String

  ' Summary:
  ' Get FullFileName
  ReadOnly Property FullFileName As String

  ' Summary:
  ' Get  RuleEntryExitMessageLevel
  Property RuleEntryExitMessageLevel As LogLevel
  Property BatchUpdateMode As Boolean

  ' Summary:
  ' save log
  ' Inputs:
  ' path: the path to save the log
  ' Returns:
  ' none
  Sub SaveLogAs(path As String)

  ' Summary:
  ' logging a message to ilogic log file
  ' Inputs:
  ' messageLevel: the level of message
  ' message: the message
  ' args: the aguments for composite format string
  ' Returns:
  ' none
  Sub Log(ByVal messageLevel As LogLevel, ByVal message As String, Optional ByVal args() As Object = Nothing)
End Interface

' Summary:
' the level of message
Public Enum LogLevel
  ''' <summary>
  ''' Values rise by one from None (0) to Fatal (6), so an integer comparison ranks levels in the
  ''' listed order; for example, Warn (4) is greater than Info (3).
  ''' </summary>
  None = 0
  Trace = 1
  Debug = 2
  Info = 3
  Warn = 4
  ''' <summary>
  ''' Error is bracketed because it is a Visual Basic keyword, but callers still write
  ''' LogLevel.Error.
  ''' </summary>
  [Error] = 5
  Fatal = 6
End Enum

''' <summary>
''' EditorBrowsableState.Never hides this enum from completion lists in editors that honor the
''' attribute, while it stays public and usable in code.
''' </summary>
<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
Public Enum RuleSourceType
   Main = 0
   ExternalFile = 1
   OtherVbRule = 2
End Enum

''' <summary>
''' The trailing underscores continue each attribute onto the declaration below it. Each member
''' carries its own attribute, so each member is marked hidden individually.
''' </summary>
<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
Public Interface iLogicParameter
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Property Name() As String
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    ReadOnly Property IsBoolean() As Boolean
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    ReadOnly Property Value() As Object
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Property Comment() As String
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Property MultiValues() As String()
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Property IsKey() As Boolean
End Interface

'
'Do not change the codes below.
'
Public Interface iLogicRule
    Property Name() As String
    Property IsActive() As Boolean
    Property FireDependentImmediately() As Boolean
    Property AutomaticOnParamChange() As Boolean
    Property SilentOperation() As Boolean
    ''' <summary>
    ''' IsCodeblocks is the only read-only member here, so an implementer must supply a setter for
    ''' every other rule property.
    ''' </summary>
    ReadOnly Property IsCodeblocks() As Boolean
    Property Text() As String
End Interface

''' <summary>
''' The explicit values fix the integer behind each option, so reordering these names would not
''' change what a stored integer means.
''' </summary>
Public Enum XmlSaveOption
    None = 0
    KeysOnly = 1
    All = 2
End Enum

Public Enum ViewCameraOption
    None = 0
    SetExtents = 1
    FitExtents = 2
    NoChangeExtents = 3
End Enum

''' <summary>
''' Automatic is 0, which is the default value of any SheetCorner field or variable that has not
''' been assigned.
''' </summary>
Public Enum SheetCorner
    Automatic = 0
    TopLeft = 1
    TopRight = 2
    BottomLeft = 3
    BottomRight = 4
End Enum

''' <summary>
''' Legacy is 0, so a RuleRunningOrder that is never assigned reads as Legacy.
''' </summary>
Public Enum RuleRunningOrder
    Legacy = 0
    Browser = 1
End Enum

Public Interface iLogicFileOptions
    Property AddinDirectory() As String
    ''' <summary>
    ''' An array property is read and assigned as a whole. Whether editing an element of the
    ''' returned array changes the stored list depends on the implementer.
    ''' </summary>
    Property ExternalRuleDirectories() As String()
End Interface
