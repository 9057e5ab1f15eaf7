''' <summary>
''' Generic base for the managed wrappers: a name plus the native object of type T, which inheriting
''' interfaces fix to their own native type.
''' </summary>
Public Interface IManagedItem(Of T)
	ReadOnly Property Name As String
	ReadOnly Property NativeEntity As T
End Interface
