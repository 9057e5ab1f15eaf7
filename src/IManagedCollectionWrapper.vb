''' <summary>
''' Wraps native collection T and returns TManagedItem wrappers by name or from a native
''' TUnmanagedItem.
''' </summary>
Public Interface IManagedCollectionWrapper(Of T, TManagedItem, TUnmanagedItem)
    ReadOnly Property NativeEntity As T

    Function ItemByName(ByVal name As String) As TManagedItem
    Function ManagedItem(ByVal nativeItem As TUnmanagedItem) As TManagedItem
End Interface
