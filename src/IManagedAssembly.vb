Imports Inventor
Imports Autodesk.iLogic.Types

''' <summary>Provides access to the properties of an Inventor assembly.</summary>
Public Interface IManagedAssembly
    ''' <summary>Gets the managed Inventor assembly document.</summary>
    ReadOnly Property Document As AssemblyDocument

    ''' <summary>Gets the managed component objects in the assembly.</summary>
    ReadOnly Property Components As IManagedComponents

    ''' <summary>Gets the managed constraint objects in the assembly.</summary>
    ReadOnly Property Constraints As IManagedConstraints

    ''' <summary>Gets the managed pattern objects in the assembly.</summary>
    ReadOnly Property Patterns As IManagedPatterns

    ''' <summary>
    ''' Gets the geometry helper for building the document-unit points and matrices that
    ''' Components.Add accepts as a position.
    ''' </summary>
    ReadOnly Property Geometry As IGeometry

    ''' <summary>Gets or sets whether or not constraints are added immediately.</summary>
    Property ImmediateConstraints As Boolean

    ''' <summary>Delays the updates of the dependent features until EndManage is called.</summary>
    ''' <param name="groupName">A unique name to the Frame used to group all operations that use this name.</param>
    ''' <remarks>This method is use to reduce the number of intermediate updates during multiple iLogic assembly transactions.</remarks>
    Sub BeginManage(Optional groupName As String = "")

    ''' <summary>Updates the dependent features begun previously by BeginManage.</summary>
    Sub EndManage(Optional groupName As String = "")

    ''' <summary>
    ''' Gets an appearance asset by name without naming a library.
    ''' </summary>
    Function GetAppearanceAsset(assetName As String) As AssetWrapper

    ''' <summary>
    ''' Same as the overload above, but looks only in the named library. Use it when the same
    ''' asset name exists in more than one library.
    ''' </summary>
    Function GetAppearanceAsset(assetName As String, libraryName As String) As AssetWrapper
End Interface
