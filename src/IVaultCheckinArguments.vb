''' <summary>
''' Describes a vault check-in in progress, with the file names involved, a writable Cancel flag,
''' and a list for reasons.
''' </summary>
Public Interface IVaultCheckinArguments
	ReadOnly Property InProgress As Boolean
	ReadOnly Property FullFileName As String
	ReadOnly Property AllFileNames As IReadOnlyCollection(Of String)
	Property Cancel As Boolean
	ReadOnly Property ReasonsForCancel As IList(Of String)
End Interface
