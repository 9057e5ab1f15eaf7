''' <summary>
''' A managed dimension that exposes the native Inventor AngularGeneralDimension.
''' </summary>
Public Interface IManagedAngularGeneralDimension
    Inherits IManagedGeneralDimension

    ''' <summary>Gets the native Inventor dimension object.</summary>
    ReadOnly Property NativeEntity As Inventor.AngularGeneralDimension
End Interface
