Imports System
Imports System.ComponentModel
Imports System.Collections.Generic

''' <summary>Provides an interface for adding errors to the error list Task Pane.</summary>
<EditorBrowsable(EditorBrowsableState.Never)>
Public Interface IErrorList
    ''' <summary>Set the name of the source being checked, a rule or a file.</summary>
    ''' <param name="sourceType">Rule or File.</param>
    ''' <param name="sourceName">Name of the source.</param>
    Sub SetSource(sourceType As RuleSourceType, sourceName As String)

    ''' <summary>Adds an error or warning to the error list.</summary>
    ''' <param name="userLineNo">The line number associated with the error or warning.</param>
    ''' <param name="execColumnNum">The column number where the error or warning occurred.</param>
    ''' <param name="isWarning">True if message is a warning. False if it is an error.</param>
    ''' <param name="errorNum">The error number.</param>
    ''' <param name="message">The error message.</param>
    Sub AddErrorMessage(userLineNo As Integer, execColumnNum As Integer, isWarning As Boolean, errorNum As String, message As String)
End Interface
