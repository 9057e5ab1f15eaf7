''' <summary>
''' Values are stored by name as Object. Exists lets a caller test for a name before reading it.
''' </summary>
Public Interface ISharedVariable
#Disable Warning BC42316 ' XML-Kommentar kann nicht analysiert werden: Erwarteter Text angetroffen
	Default Property Value(ByVal name As String) As Object
	Function Exists(ByVal name As String) As Boolean
	Sub Remove(ByVal name As String)
	''' <summary>
	''' Takes no name, so it clears every shared value at once.
	''' </summary>
	Sub RemoveAll()
#Enable Warning BC42316 ' XML-Kommentar kann nicht analysiert werden: Erwarteter Text angetroffen
End Interface
