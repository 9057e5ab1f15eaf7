Imports System.ComponentModel

''' <summary>
''' Property-Method calls for parameters
''' </summary>
<EditorBrowsable(EditorBrowsableState.Never)>
Public Interface IParamChanger
#Disable Warning BC42316 ' XML-Kommentar kann nicht analysiert werden: Erwarteter Text angetroffen
	''' <summary>
	''' Set value by parameter index in rule
	''' </summary>
	''' <param name="index">index of parameter in rule starting with 0</param>
	''' <param name="rv">value to set</param>
	Sub SetVal(ByVal index As Integer, ByVal rv As Double)

	''' <summary>
	''' Set value by parameter index in rule
	''' </summary>
	''' <param name="index">index of parameter in rule starting with 0</param>
	''' <param name="s">value to set</param>
	Sub SetVal(ByVal index As Integer, ByVal s As String)

	''' <summary>
	''' Set value by parameter index in rule
	''' </summary>
	''' <param name="index">index of parameter in rule starting with 0</param>
	''' <param name="b">value to set</param>
	Sub SetVal(ByVal index As Integer, ByVal b As Boolean)

	''' <summary>
	''' Set value from LMI expression by parameter index in rule
	''' </summary>
	''' <param name="index">index of parameter in rule starting with 0</param>
	''' <param name="obj">value to set</param>
	Sub SetLmiVal(ByVal index As Integer, ByVal obj As Object)

	''' <summary>
	''' Get value of parameter by index in rule
	''' </summary>
	''' <param name="index">index of parameter in rule starting with 0</param>
	Function Value(ByVal index As Integer) As Double

	''' <summary>
	''' Get string value of parameter by index in rule
	''' </summary>
	''' <param name="index">index of parameter in rule starting with 0</param>
	Function StringValue(ByVal index As Integer) As String

	''' <summary>
	''' Get boolean value of parameter by index in rule
	''' </summary>
	''' <param name="index">index of parameter in rule starting with 0</param>
	Function BooleanValue(ByVal index As Integer) As Boolean

	''' <summary>
	''' Get lmi value of parameter by index in rule
	''' </summary>
	''' <param name="index">index of parameter in rule starting with 0</param>
	Function LmiValue(ByVal index As Integer) As Object

       ''' <summary>
       ''' Takes no arguments. Every other member here addresses a parameter by its zero-based
       ''' index in the rule, so index 0 is the first parameter. Separate SetVal overloads exist
       ''' for Double, String and Boolean. SetLmiVal and LmiValue carry untyped Object values.
       ''' </summary>
       Sub OutputToCadModel()

#Enable Warning BC42316 ' XML-Kommentar kann nicht analysiert werden: Erwarteter Text angetroffen
   End Interface
