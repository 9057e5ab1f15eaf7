''' <summary>
''' Declares six logging levels, from Trace to Fatal, each taking a message and a ParamArray of
''' further arguments.
''' </summary>
Public Interface IRuleLogger

	Sub Debug(message As String, ParamArray args() As Object)
	''' <summary>
	''' Error is bracketed because it is a VB keyword.
	''' </summary>
	Sub [Error](message As String, ParamArray args() As Object)
	Sub Fatal(message As String, ParamArray args() As Object)
	Sub Info(message As String, ParamArray args() As Object)
	Sub Warn(message As String, ParamArray args() As Object)
	Sub Trace(message As String, ParamArray args() As Object)

End Interface
