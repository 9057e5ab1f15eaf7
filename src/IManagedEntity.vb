''' <summary>
''' Pairs a name with an untyped native object; the drawing's AddManagedEntity overloads return this
''' type.
''' </summary>
Public Interface IManagedEntity
	ReadOnly Property Name As String
	ReadOnly Property NativeEntity As Object
End Interface
