' Exposes a rule's arguments by name, an Exists test, the raw NameValueMap, and vault check-in
' details.
Imports System.ComponentModel

Public Interface IRuleArguments
	Default ReadOnly Property Value(name As String) As Object
	Function Exists(name As String) As Boolean
	ReadOnly _
	Property Arguments As Inventor.NameValueMap
	ReadOnly Property VaultCheckIn As IVaultCheckinArguments
End Interface
